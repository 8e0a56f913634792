/*
 * Client-side proxy calls for the availability search, reservation-creation and related-room
 * operations of a SOAP service, each offered in three reply forms: a DataSet, a byte array decoded
 * from base64, or a raw string. Synchronous methods pack their arguments into an object array in
 * signature order and pass it to the inherited Invoke, which blocks and returns the reply values
 * with the return value at index 0. Asynchronous methods call InvokeAsync with a completion
 * delegate cached in a per-operation field. On completion, the matching handler wraps the outcome
 * in operation-specific event args and raises the public Completed event if a handler is attached.
 */
namespace TELLERA.DC.Core.PAMWebService {
    using System.Data;
    
    
    /// <remarks/>
    public partial class Service : System.Web.Services.Protocols.SoapHttpClientProtocol {

        /// <remarks/>
        public void GetAvailabilityForFiltersAsync(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXml, string excludedBookingsXml) {
            // Forwards with a null userState, so the completion event reports null in UserState
            // and this request cannot be singled out by CancelAsync with a state object. The
            // outcome arrives only through GetAvailabilityForFiltersCompleted.
            this.GetAvailabilityForFiltersAsync(templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml, null);
        }
        
        /// <remarks/>
        public void GetAvailabilityForFiltersAsync(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXml, string excludedBookingsXml, object userState) {
            // The SendOrPostCallback is built on the first asynchronous call and kept in the
            // field, so every later call on this proxy instance reuses the same delegate instead
            // of allocating one per request.
            if ((this.GetAvailabilityForFiltersOperationCompleted == null)) {
                this.GetAvailabilityForFiltersOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGetAvailabilityForFiltersOperationCompleted);
            }
            // InvokeAsync looks up the method named by this string on the class to get its SOAP
            // action, namespaces and parameter shape. It then reads the array by position against
            // those parameters, so the thirteen values must stay in signature order. The call
            // returns without waiting; the result comes back through the cached delegate, and
            // userState rides along to reappear in the event args.
            this.InvokeAsync("GetAvailabilityForFilters", new object[] {
                        templateId,
                        buildingId,
                        roomTypeId,
                        floorId,
                        setupTypeId,
                        eventStartTime,
                        eventEndTime,
                        attendance,
                        featureXml,
                        dateList,
                        timezone,
                        facilityXml,
                        excludedBookingsXml}, this.GetAvailabilityForFiltersOperationCompleted, userState);
        }
        
        /// <summary>
        /// Runs when the base class posts completion, on the synchronization context that was
        /// current when InvokeAsync was called, such as a UI thread. With no handler attached to
        /// GetAvailabilityForFiltersCompleted, the outcome, including any error, is discarded
        /// without notice.
        /// </summary>
        private void OnGetAvailabilityForFiltersOperationCompleted(object arg) {
            if ((this.GetAvailabilityForFiltersCompleted != null)) {
                // The base class hands this callback an InvokeCompletedEventArgs, whose Results
                // array holds the reply values with the return value first.
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results, Error, Cancelled and UserState are copied unchanged, so a failed or
                // cancelled call still raises the event. It reports the problem through Error or
                // Cancelled instead of throwing on this thread.
                this.GetAvailabilityForFiltersCompleted(this, new GetAvailabilityForFiltersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/GetAvailabilityForFiltersBin", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] GetAvailabilityForFiltersBin(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXmlstring, string excludedBookingsXml) {
            // Blocks the calling thread until the reply arrives or the inherited Timeout expires;
            // a SOAP fault or transport failure is thrown from Invoke rather than returned. In
            // wrapped literal style each child element is named after its parameter. The twelfth
            // value therefore travels under the name facilityXmlstring as written, and renaming
            // that parameter changes the request the service receives.
            object[] results = this.Invoke("GetAvailabilityForFiltersBin", new object[] {
                        templateId,
                        buildingId,
                        roomTypeId,
                        floorId,
                        setupTypeId,
                        eventStartTime,
                        eventEndTime,
                        attendance,
                        featureXml,
                        dateList,
                        timezone,
                        facilityXmlstring,
                        excludedBookingsXml});
            // The base64Binary return attribute makes the serializer decode the reply text into
            // bytes before this cast, so callers get raw bytes with no manual decoding. What those
            // bytes hold is defined by the service.
            return ((byte[])(results[0]));
        }
        
        /// <remarks/>
        public void GetAvailabilityForFiltersBinAsync(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXmlstring, string excludedBookingsXml) {
            // Convenience overload that supplies a null userState. Use the longer overload when
            // several Bin searches are outstanding at once and each completion must be matched to
            // its request.
            this.GetAvailabilityForFiltersBinAsync(templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXmlstring, excludedBookingsXml, null);
        }
        
        /// <remarks/>
        public void GetAvailabilityForFiltersBinAsync(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXmlstring, string excludedBookingsXml, object userState) {
            // Uses its own cached delegate field, separate from the plain and Json variants, so
            // each reply form raises only its own completion event.
            if ((this.GetAvailabilityForFiltersBinOperationCompleted == null)) {
                this.GetAvailabilityForFiltersBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGetAvailabilityForFiltersBinOperationCompleted);
            }
            // The argument order mirrors GetAvailabilityForFiltersBin exactly, including
            // facilityXmlstring in twelfth place. The base class rejects a non-null userState that
            // is already in use by another outstanding call on this proxy, so each concurrent call
            // needs its own state object.
            this.InvokeAsync("GetAvailabilityForFiltersBin", new object[] {
                        templateId,
                        buildingId,
                        roomTypeId,
                        floorId,
                        setupTypeId,
                        eventStartTime,
                        eventEndTime,
                        attendance,
                        featureXml,
                        dateList,
                        timezone,
                        facilityXmlstring,
                        excludedBookingsXml}, this.GetAvailabilityForFiltersBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Reached on the captured synchronization context once the Bin request ends; nothing
        /// happens unless GetAvailabilityForFiltersBinCompleted has a subscriber.
        /// </summary>
        private void OnGetAvailabilityForFiltersBinOperationCompleted(object arg) {
            if ((this.GetAvailabilityForFiltersBinCompleted != null)) {
                // Relies on the base class passing InvokeCompletedEventArgs; on success the byte
                // array sits at Results index 0.
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // No cast of the result happens in this handler, so an error or cancellation
                // reaches subscribers through the args without Results[0] being touched.
                this.GetAvailabilityForFiltersBinCompleted(this, new GetAvailabilityForFiltersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/GetAvailabilityForFiltersJson", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string GetAvailabilityForFiltersJson(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXml, string excludedBookingsXml) {
            // Takes the same thirteen arguments in the same order as the Bin variant, with
            // facilityXml in twelfth place. eventStartTime and eventEndTime are written as
            // xs:dateTime: the serializer emits an offset for Local values, Z for Utc and none for
            // Unspecified, so DateTime.Kind changes what the service sees. timezone is sent
            // separately as a plain string.
            object[] results = this.Invoke("GetAvailabilityForFiltersJson", new object[] {
                        templateId,
                        buildingId,
                        roomTypeId,
                        floorId,
                        setupTypeId,
                        eventStartTime,
                        eventEndTime,
                        attendance,
                        featureXml,
                        dateList,
                        timezone,
                        facilityXml,
                        excludedBookingsXml});
            // The reply is returned as text without any parsing here; casting to string accepts
            // null, so a null results[0] comes back as null rather than throwing.
            return ((string)(results[0]));
        }
        
        /// <remarks/>
        public void GetAvailabilityForFiltersJsonAsync(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXml, string excludedBookingsXml) {
            // Null userState overload; concurrent calls made through it cannot be told apart by
            // UserState in GetAvailabilityForFiltersJsonCompleted.
            this.GetAvailabilityForFiltersJsonAsync(templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml, null);
        }
        
        /// <remarks/>
        public void GetAvailabilityForFiltersJsonAsync(int templateId, int buildingId, int roomTypeId, int floorId, int setupTypeId, System.DateTime eventStartTime, System.DateTime eventEndTime, int attendance, string featureXml, string dateList, string timezone, string facilityXml, string excludedBookingsXml, object userState) {
            // Lazily creates the Json completion delegate; like the other cached delegates, it
            // stays bound to this proxy instance for its lifetime.
            if ((this.GetAvailabilityForFiltersJsonOperationCompleted == null)) {
                this.GetAvailabilityForFiltersJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGetAvailabilityForFiltersJsonOperationCompleted);
            }
            // The string must name the synchronous Json method character for character, because
            // InvokeAsync resolves the SOAP action and parameter list by that name; the thirteen
            // values are then matched by position.
            this.InvokeAsync("GetAvailabilityForFiltersJson", new object[] {
                        templateId,
                        buildingId,
                        roomTypeId,
                        floorId,
                        setupTypeId,
                        eventStartTime,
                        eventEndTime,
                        attendance,
                        featureXml,
                        dateList,
                        timezone,
                        facilityXml,
                        excludedBookingsXml}, this.GetAvailabilityForFiltersJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Delivers the Json outcome on the captured synchronization context, and only if
        /// GetAvailabilityForFiltersJsonCompleted has a handler.
        /// </summary>
        private void OnGetAvailabilityForFiltersJsonOperationCompleted(object arg) {
            if ((this.GetAvailabilityForFiltersJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // UserState here is the same object that was passed to the longer overload, which
                // is how a caller matches this event to the request that produced it.
                this.GetAvailabilityForFiltersJsonCompleted(this, new GetAvailabilityForFiltersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/AddReservationFromOutlook", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet AddReservationFromOutlook(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId) {
            // Fifteen arguments in signature order. The int and bool values are always written.
            // Each string, including bookingsXml and udfXml, is sent as escaped element text, so
            // any XML inside those strings reaches the service as a string to be parsed there, not
            // as nested elements.
            object[] results = this.Invoke("AddReservationFromOutlook", new object[] {
                        processTemplateId,
                        eventName,
                        timezone,
                        webUserId,
                        bookingsXml,
                        auditName,
                        entryId,
                        emailOfUserMakingRequest,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        udfXml,
                        groupId});
            // The DataSet is rebuilt by the serializer from the schema and rows in the reply, so
            // its tables and columns are whatever the service sends; nothing here checks which
            // tables are present.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <remarks/>
        public void AddReservationFromOutlookAsync(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId) {
            // Supplies a null userState; a caller that needs to cancel one specific request must
            // use the overload that takes a state object.
            this.AddReservationFromOutlookAsync(processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId, null);
        }
        
        /// <remarks/>
        public void AddReservationFromOutlookAsync(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId, object userState) {
            // Cached per operation, so this delegate serves every AddReservationFromOutlookAsync
            // call on this instance and routes only to
            // OnAddReservationFromOutlookOperationCompleted.
            if ((this.AddReservationFromOutlookOperationCompleted == null)) {
                this.AddReservationFromOutlookOperationCompleted = new System.Threading.SendOrPostCallback(this.OnAddReservationFromOutlookOperationCompleted);
            }
            // The same fifteen values appear in the same order as in the synchronous
            // AddReservationFromOutlook, since InvokeAsync maps them by position onto that
            // method's parameters. Moving one value shifts every later field on the wire.
            this.InvokeAsync("AddReservationFromOutlook", new object[] {
                        processTemplateId,
                        eventName,
                        timezone,
                        webUserId,
                        bookingsXml,
                        auditName,
                        entryId,
                        emailOfUserMakingRequest,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        udfXml,
                        groupId}, this.AddReservationFromOutlookOperationCompleted, userState);
        }
        
        /// <summary>
        /// Runs on the context captured at InvokeAsync; with no subscriber to
        /// AddReservationFromOutlookCompleted, the reply and any error are lost.
        /// </summary>
        private void OnAddReservationFromOutlookOperationCompleted(object arg) {
            if ((this.AddReservationFromOutlookCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Cancelled is set when CancelAsync was called with this call's userState, so
                // subscribers should check Error and Cancelled before using the result.
                this.AddReservationFromOutlookCompleted(this, new AddReservationFromOutlookCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/AddReservationFromOutlookBin", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] AddReservationFromOutlookBin(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId) {
            // Same request shape as AddReservationFromOutlook; only the SOAP action and the reply
            // form differ. The reply is base64 text that the return attribute turns into bytes.
            object[] results = this.Invoke("AddReservationFromOutlookBin", new object[] {
                        processTemplateId,
                        eventName,
                        timezone,
                        webUserId,
                        bookingsXml,
                        auditName,
                        entryId,
                        emailOfUserMakingRequest,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        udfXml,
                        groupId});
            // Element 0 is the decoded byte array; the operation has no out or ref parameters, so
            // nothing else in the results array is read.
            return ((byte[])(results[0]));
        }
        
        /// <remarks/>
        public void AddReservationFromOutlookBinAsync(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId) {
            // Null userState overload for the Bin reservation call, forwarding all fifteen values
            // unchanged.
            this.AddReservationFromOutlookBinAsync(processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId, null);
        }
        
        /// <remarks/>
        public void AddReservationFromOutlookBinAsync(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId, object userState) {
            // Separate from the plain and Json reservation delegates, so subscribers to
            // AddReservationFromOutlookBinCompleted never receive replies meant for the other two
            // forms.
            if ((this.AddReservationFromOutlookBinOperationCompleted == null)) {
                this.AddReservationFromOutlookBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnAddReservationFromOutlookBinOperationCompleted);
            }
            // The ints and bools are boxed into this array at call time, so later changes to the
            // caller's variables do not affect the request already started.
            this.InvokeAsync("AddReservationFromOutlookBin", new object[] {
                        processTemplateId,
                        eventName,
                        timezone,
                        webUserId,
                        bookingsXml,
                        auditName,
                        entryId,
                        emailOfUserMakingRequest,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        udfXml,
                        groupId}, this.AddReservationFromOutlookBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Invoked on the captured context after the Bin reservation request ends; it does nothing
        /// when AddReservationFromOutlookBinCompleted has no handler.
        /// </summary>
        private void OnAddReservationFromOutlookBinOperationCompleted(object arg) {
            if ((this.AddReservationFromOutlookBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The event is raised with this proxy as sender, so a handler shared by several
                // proxies can tell them apart.
                this.AddReservationFromOutlookBinCompleted(this, new AddReservationFromOutlookBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/AddReservationFromOutlookJson", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string AddReservationFromOutlookJson(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId) {
            // Same fifteen arguments as the other two reservation methods; this variant returns
            // the service's reply as text with no interpretation on the client side.
            object[] results = this.Invoke("AddReservationFromOutlookJson", new object[] {
                        processTemplateId,
                        eventName,
                        timezone,
                        webUserId,
                        bookingsXml,
                        auditName,
                        entryId,
                        emailOfUserMakingRequest,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        udfXml,
                        groupId});
            // A null reply value passes through the string cast as null instead of throwing.
            return ((string)(results[0]));
        }
        
        /// <remarks/>
        public void AddReservationFromOutlookJsonAsync(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId) {
            // Null userState overload for the Json reservation call.
            this.AddReservationFromOutlookJsonAsync(processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId, null);
        }
        
        /// <remarks/>
        public void AddReservationFromOutlookJsonAsync(int processTemplateId, string eventName, string timezone, int webUserId, string bookingsXml, string auditName, string entryId, string emailOfUserMakingRequest, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, string udfXml, int groupId, object userState) {
            // Created on first use and reused; nothing in this class clears it, so it stays bound
            // to this instance for the instance's lifetime.
            if ((this.AddReservationFromOutlookJsonOperationCompleted == null)) {
                this.AddReservationFromOutlookJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnAddReservationFromOutlookJsonOperationCompleted);
            }
            // InvokeAsync returns without waiting for the reply, and this method reports nothing
            // itself; any failure appears later as Error in
            // AddReservationFromOutlookJsonCompleted.
            this.InvokeAsync("AddReservationFromOutlookJson", new object[] {
                        processTemplateId,
                        eventName,
                        timezone,
                        webUserId,
                        bookingsXml,
                        auditName,
                        entryId,
                        emailOfUserMakingRequest,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        udfXml,
                        groupId}, this.AddReservationFromOutlookJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Nothing is delivered when AddReservationFromOutlookJsonCompleted is unsubscribed, so the
        /// handler must be attached before the call starts, or the completion can be missed.
        /// </summary>
        private void OnAddReservationFromOutlookJsonOperationCompleted(object arg) {
            if ((this.AddReservationFromOutlookJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Builds the Json-specific args straight from the base class outcome with no
                // transformation.
                this.AddReservationFromOutlookJsonCompleted(this, new AddReservationFromOutlookJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/OutlookGetReleatedRoomsAndAvailability", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetReleatedRoomsAndAvailability(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName) {
            // Six arguments in signature order, with the two DateTime bounds in fourth and fifth
            // place. As with the other operations, DateTime.Kind decides whether an offset is
            // written for eventStart and eventEnd.
            object[] results = this.Invoke("OutlookGetReleatedRoomsAndAvailability", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName});
            // The DataSet is built from the reply's schema and data; the shape of its tables is
            // set by the service and is not checked here.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName) {
            // Forwards with a null userState to the seven-parameter overload.
            this.OutlookGetReleatedRoomsAndAvailabilityAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, null);
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, object userState) {
            // Lazily binds OnOutlookGetReleatedRoomsAndAvailabilityOperationCompleted; the null
            // check keeps repeated calls from replacing the delegate.
            if ((this.OutlookGetReleatedRoomsAndAvailabilityOperationCompleted == null)) {
                this.OutlookGetReleatedRoomsAndAvailabilityOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetReleatedRoomsAndAvailabilityOperationCompleted);
            }
            // The string must match the synchronous OutlookGetReleatedRoomsAndAvailability
            // character for character, because InvokeAsync resolves it by name on this class
            // before mapping the six values by position.
            this.InvokeAsync("OutlookGetReleatedRoomsAndAvailability", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName}, this.OutlookGetReleatedRoomsAndAvailabilityOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raised on the captured synchronization context; skipped entirely when
        /// OutlookGetReleatedRoomsAndAvailabilityCompleted has no handler.
        /// </summary>
        private void OnOutlookGetReleatedRoomsAndAvailabilityOperationCompleted(object arg) {
            if ((this.OutlookGetReleatedRoomsAndAvailabilityCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Passes the base class outcome through unchanged, so Error carries any SOAP fault
                // returned by the service.
                this.OutlookGetReleatedRoomsAndAvailabilityCompleted(this, new OutlookGetReleatedRoomsAndAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/OutlookGetReleatedRoomsAndAvailabilityBin", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetReleatedRoomsAndAvailabilityBin(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName) {
            // Same six arguments as the DataSet variant; the service answers under the Bin action
            // with base64 text.
            object[] results = this.Invoke("OutlookGetReleatedRoomsAndAvailabilityBin", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName});
            // The return attribute has already turned the base64 text into bytes, so this cast
            // only retypes the array reference.
            return ((byte[])(results[0]));
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityBinAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName) {
            // Null userState overload for the Bin related-rooms call.
            this.OutlookGetReleatedRoomsAndAvailabilityBinAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, null);
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityBinAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, object userState) {
            // Its own cached delegate, so Bin completions for related rooms route only to
            // OnOutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted.
            if ((this.OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted == null)) {
                this.OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted);
            }
            // The positional array matches OutlookGetReleatedRoomsAndAvailabilityBin. userState is
            // held by the base class until completion, so CancelAsync(userState) can find this
            // call.
            this.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityBin", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName}, this.OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Runs on the captured context and does nothing without a subscriber to
        /// OutlookGetReleatedRoomsAndAvailabilityBinCompleted.
        /// </summary>
        private void OnOutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted(object arg) {
            if ((this.OutlookGetReleatedRoomsAndAvailabilityBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Copies the four outcome fields into the Bin-specific args, leaving the byte
                // array inside Results untouched.
                this.OutlookGetReleatedRoomsAndAvailabilityBinCompleted(this, new OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/OutlookGetReleatedRoomsAndAvailabilityJson", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetReleatedRoomsAndAvailabilityJson(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName) {
            // Same six arguments again; the reply is the service's text, returned as is.
            object[] results = this.Invoke("OutlookGetReleatedRoomsAndAvailabilityJson", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName});
            // Casting to string lets a null reply value come back as null.
            return ((string)(results[0]));
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityJsonAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName) {
            // Null userState overload for the Json related-rooms call.
            this.OutlookGetReleatedRoomsAndAvailabilityJsonAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, null);
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityJsonAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, object userState) {
            // Lazily creates the delegate for the Json related-rooms call and keeps it for reuse.
            if ((this.OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted == null)) {
                this.OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted);
            }
            // The array order must match the synchronous Json method's six parameters, because
            // InvokeAsync maps values by position.
            this.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityJson", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName}, this.OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Delivers the Json related-rooms outcome on the captured context, only when
        /// OutlookGetReleatedRoomsAndAvailabilityJsonCompleted has a handler.
        /// </summary>
        private void OnOutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted(object arg) {
            if ((this.OutlookGetReleatedRoomsAndAvailabilityJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The event args mirror the base class outcome field for field.
                this.OutlookGetReleatedRoomsAndAvailabilityJsonCompleted(this, new OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/OutlookGetReleatedRoomsAndAvailabilityWithWebUser", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetReleatedRoomsAndAvailabilityWithWebUser(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId) {
            // Same request as OutlookGetReleatedRoomsAndAvailability, with webUserId appended as
            // the seventh and last value. Appending it keeps the first six positions identical to
            // the variant without it.
            object[] results = this.Invoke("OutlookGetReleatedRoomsAndAvailabilityWithWebUser", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName,
                        webUserId});
            // The DataSet is rebuilt from the reply; its tables are whatever the service returns
            // for this user-specific request.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityWithWebUserAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId) {
            // Null userState overload that forwards all seven values to the eight-parameter
            // version.
            this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId, null);
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityWithWebUserAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId, object userState) {
            // Cached delegate for the WithWebUser DataSet call, created once per proxy instance.
            if ((this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted == null)) {
                this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted);
            }
            // Seven values in order, with webUserId last, followed by the cached delegate and
            // userState that the base class returns in the event args.
            this.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityWithWebUser", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName,
                        webUserId}, this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted, userState);
        }
        
        /// <summary>
        /// Runs on the captured context; the outcome is dropped when
        /// OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompleted has no subscriber.
        /// </summary>
        private void OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted(object arg) {
            if ((this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Wraps Results, Error, Cancelled and UserState unchanged in the
                // WithWebUser-specific args.
                this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompleted(this, new OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId) {
            // WithWebUser request with a base64 reply; the seven values keep the same positions as
            // the DataSet variant.
            object[] results = this.Invoke("OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName,
                        webUserId});
            // Element 0 holds the bytes already decoded from base64 by the serializer.
            return ((byte[])(results[0]));
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId) {
            // Null userState overload for the WithWebUser Bin call.
            this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId, null);
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId, object userState) {
            // Separate cached delegate, so the WithWebUser Bin completions stay apart from the
            // DataSet and Json forms.
            if ((this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted == null)) {
                this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted);
            }
            // Positional array matching OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin,
            // webUserId last.
            this.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName,
                        webUserId}, this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Runs on the captured context, only when
        /// OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompleted has a handler.
        /// </summary>
        private void OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted(object arg) {
            if ((this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Passes the base class outcome unchanged, so errors and cancellation reach
                // subscribers through the args.
                this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompleted(this, new OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pam-service.example/OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson", RequestNamespace="http://www.pam-service.example/", ResponseNamespace="http://www.pam-service.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId) {
            // WithWebUser request whose reply is the service's text; the same seven values are
            // sent in the same order.
            object[] results = this.Invoke("OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName,
                        webUserId});
            // The text is returned unparsed, and a null reply value passes through as null.
            return ((string)(results[0]));
        }
        
        /// <remarks/>
        public void OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId) {
            // Passes null as userState, so completions of calls started this way cannot be matched
            // by state object.
            this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId, null);
        }
    }
}
