/*
 * Client-side proxy calls to a remote SOAP web service covering a user's favorite rooms, rooms
 * that can be added as favorites, saving favorites, resource pricing, notification subscription,
 * used inventory quantities, the service version, calendar availability and meeting invitations.
 * Each operation has a blocking method that passes its arguments to Invoke and casts element 0 of
 * the returned array, plus two Async overloads that start the same operation through InvokeAsync.
 * On the async path, a SendOrPostCallback held in a per-operation field is created on first use
 * and reused afterwards; it turns the raw InvokeCompletedEventArgs into an operation-specific args
 * object and raises the matching Completed event. The string given to Invoke or InvokeAsync names
 * the proxy method whose SOAP attribute describes the message, so it must equal that method's
 * name, and the object array must list the arguments in that method's parameter order.
 */
namespace TELLERA.DC.Core.PAMWebService {
    using System;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    using System.ComponentModel;
    
    
    public partial class Service : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetWebUserRooms", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetWebUserRooms(int webUserId) {
            // Invoke serializes webUserId into a wrapped, literal request element named after the
            // operation, sends it, and returns the response values as an object array whose
            // element 0 is the return value, cast here to DataSet. A SOAP fault from the server is
            // thrown as an exception from this call rather than returned as null.
            return ((System.Data.DataSet)(this.Invoke("OutlookGetWebUserRooms", new object[] {
                        webUserId})[0]));
        }

        /// <remarks/>
        public void OutlookGetWebUserRoomsAsync(int webUserId) {
            // Forwards with a null userState, so the Completed handler sees null as UserState and
            // cannot use it to tell overlapping calls apart or to cancel one of them.
            this.OutlookGetWebUserRoomsAsync(webUserId, null);
        }
        
        /// <remarks/>
        public void OutlookGetWebUserRoomsAsync(int webUserId, object userState) {
            // The delegate is built only on the first async call for this operation and cached in
            // the field, so every later call shares the same callback instead of allocating a new
            // one.
            if ((this.OutlookGetWebUserRoomsOperationCompleted == null)) {
                this.OutlookGetWebUserRoomsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetWebUserRoomsOperationCompleted);
            }
            // InvokeAsync returns at once without waiting for the response; the callback runs
            // later through the synchronization context captured when the call started, so a
            // handler attached from a UI thread is raised back on that thread.
            this.InvokeAsync("OutlookGetWebUserRooms", new object[] {
                        webUserId}, this.OutlookGetWebUserRoomsOperationCompleted, userState);
        }
        
        /// <summary>
        /// Receives an InvokeCompletedEventArgs boxed as object once the call ends, whether it
        /// succeeded, failed or was cancelled. With no handler attached, the result and any error
        /// are dropped without notice.
        /// </summary>
        private void OnOutlookGetWebUserRoomsOperationCompleted(object arg) {
            if ((this.OutlookGetWebUserRoomsCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results carries the response values that the event args object exposes as the
                // room DataSet; Error carries any exception, so a handler should check Error and
                // Cancelled before reading the result.
                this.OutlookGetWebUserRoomsCompleted(this, new OutlookGetWebUserRoomsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetWebUserRoomsBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetWebUserRoomsBin(int webUserId) {
            // The return attribute declares base64Binary, so the XML serializer decodes the base64
            // text of the response element into the byte array cast here; any further decoding of
            // those bytes is up to the caller.
            return ((byte[])(this.Invoke("OutlookGetWebUserRoomsBin", new object[] {
                        webUserId})[0]));
        }
        
        /// <remarks/>
        public void OutlookGetWebUserRoomsBinAsync(int webUserId) {
            // Same forwarding as the DataSet variant: a null userState is handed to the full
            // overload.
            this.OutlookGetWebUserRoomsBinAsync(webUserId, null);
        }
        
        /// <remarks/>
        public void OutlookGetWebUserRoomsBinAsync(int webUserId, object userState) {
            // Separate cached callback for the Bin operation, so its completions never reach the
            // handler of the DataSet or Json variant.
            if ((this.OutlookGetWebUserRoomsBinOperationCompleted == null)) {
                this.OutlookGetWebUserRoomsBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetWebUserRoomsBinOperationCompleted);
            }
            // Starts the Bin request without blocking; the response arrives later in
            // OnOutlookGetWebUserRoomsBinOperationCompleted.
            this.InvokeAsync("OutlookGetWebUserRoomsBin", new object[] {
                        webUserId}, this.OutlookGetWebUserRoomsBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises OutlookGetWebUserRoomsBinCompleted only when a handler is attached; otherwise the
        /// decoded bytes are discarded.
        /// </summary>
        private void OnOutlookGetWebUserRoomsBinOperationCompleted(object arg) {
            if ((this.OutlookGetWebUserRoomsBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results holds the byte array for the event args object; Error and Cancelled say
                // whether that result is usable.
                this.OutlookGetWebUserRoomsBinCompleted(this, new OutlookGetWebUserRoomsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetWebUserRoomsJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetWebUserRoomsJson(int webUserId) {
            // The response is returned as a plain string; this proxy does no JSON parsing, so the
            // caller must parse the text itself.
            return ((string)(this.Invoke("OutlookGetWebUserRoomsJson", new object[] {
                        webUserId})[0]));
        }
        
        /// <remarks/>
        public void OutlookGetWebUserRoomsJsonAsync(int webUserId) {
            // Forwards with null userState to the overload that takes one.
            this.OutlookGetWebUserRoomsJsonAsync(webUserId, null);
        }
        
        /// <remarks/>
        public void OutlookGetWebUserRoomsJsonAsync(int webUserId, object userState) {
            // Cached callback for the Json operation, created on the first async call only.
            if ((this.OutlookGetWebUserRoomsJsonOperationCompleted == null)) {
                this.OutlookGetWebUserRoomsJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetWebUserRoomsJsonOperationCompleted);
            }
            // Non-blocking start of the Json request; completion is reported through
            // OnOutlookGetWebUserRoomsJsonOperationCompleted.
            this.InvokeAsync("OutlookGetWebUserRoomsJson", new object[] {
                        webUserId}, this.OutlookGetWebUserRoomsJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Skips raising the event when no handler is attached, so an unobserved failure leaves no
        /// trace.
        /// </summary>
        private void OnOutlookGetWebUserRoomsJsonOperationCompleted(object arg) {
            if ((this.OutlookGetWebUserRoomsJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Wraps Results, Error, Cancelled and UserState in the Json-specific args object,
                // which exposes the string result.
                this.OutlookGetWebUserRoomsJsonCompleted(this, new OutlookGetWebUserRoomsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomsToAddToFavorite", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetRoomsToAddToFavorite(int webUserId, int buildingId, int type, int roomTypeId) {
            // The four integers are matched to the operation's parameters by position, so the
            // array order webUserId, buildingId, type, roomTypeId must stay the same as the method
            // signature; swapping two int entries still compiles but sends the wrong values.
            return ((System.Data.DataSet)(this.Invoke("OutlookGetRoomsToAddToFavorite", new object[] {
                        webUserId,
                        buildingId,
                        type,
                        roomTypeId})[0]));
        }
        
        /// <remarks/>
        public void OutlookGetRoomsToAddToFavoriteAsync(int webUserId, int buildingId, int type, int roomTypeId) {
            // Passes null userState to the five-argument overload.
            this.OutlookGetRoomsToAddToFavoriteAsync(webUserId, buildingId, type, roomTypeId, null);
        }
        
        /// <remarks/>
        public void OutlookGetRoomsToAddToFavoriteAsync(int webUserId, int buildingId, int type, int roomTypeId, object userState) {
            // Lazily creates and caches the completion callback for this operation.
            if ((this.OutlookGetRoomsToAddToFavoriteOperationCompleted == null)) {
                this.OutlookGetRoomsToAddToFavoriteOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetRoomsToAddToFavoriteOperationCompleted);
            }
            // Same positional argument order as the blocking call, followed by the cached callback
            // and the caller's userState.
            this.InvokeAsync("OutlookGetRoomsToAddToFavorite", new object[] {
                        webUserId,
                        buildingId,
                        type,
                        roomTypeId}, this.OutlookGetRoomsToAddToFavoriteOperationCompleted, userState);
        }
        
        /// <summary>
        /// Converts the completed call into the operation's own event args type and raises the
        /// event, but only when a handler is attached.
        /// </summary>
        private void OnOutlookGetRoomsToAddToFavoriteOperationCompleted(object arg) {
            if ((this.OutlookGetRoomsToAddToFavoriteCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results holds the DataSet of rooms; read it only when Error is null and
                // Cancelled is false.
                this.OutlookGetRoomsToAddToFavoriteCompleted(this, new OutlookGetRoomsToAddToFavoriteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomsToAddToFavoriteBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetRoomsToAddToFavoriteBin(int webUserId, int buildingId, int type, int roomTypeId) {
            // Returns the base64Binary response decoded into bytes, using the same four positional
            // arguments as the DataSet variant.
            return ((byte[])(this.Invoke("OutlookGetRoomsToAddToFavoriteBin", new object[] {
                        webUserId,
                        buildingId,
                        type,
                        roomTypeId})[0]));
        }
        
        /// <remarks/>
        public void OutlookGetRoomsToAddToFavoriteBinAsync(int webUserId, int buildingId, int type, int roomTypeId) {
            // Forwards with a null userState.
            this.OutlookGetRoomsToAddToFavoriteBinAsync(webUserId, buildingId, type, roomTypeId, null);
        }
        
        /// <remarks/>
        public void OutlookGetRoomsToAddToFavoriteBinAsync(int webUserId, int buildingId, int type, int roomTypeId, object userState) {
            // Own cached callback, so Bin completions for this operation are kept apart from the
            // DataSet and Json ones.
            if ((this.OutlookGetRoomsToAddToFavoriteBinOperationCompleted == null)) {
                this.OutlookGetRoomsToAddToFavoriteBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetRoomsToAddToFavoriteBinOperationCompleted);
            }
            // Starts the request without blocking; the four ints must stay in signature order.
            this.InvokeAsync("OutlookGetRoomsToAddToFavoriteBin", new object[] {
                        webUserId,
                        buildingId,
                        type,
                        roomTypeId}, this.OutlookGetRoomsToAddToFavoriteBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises OutlookGetRoomsToAddToFavoriteBinCompleted only when a handler is attached.
        /// </summary>
        private void OnOutlookGetRoomsToAddToFavoriteBinOperationCompleted(object arg) {
            if ((this.OutlookGetRoomsToAddToFavoriteBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The args object exposes the decoded byte array from Results.
                this.OutlookGetRoomsToAddToFavoriteBinCompleted(this, new OutlookGetRoomsToAddToFavoriteBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomsToAddToFavoriteJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetRoomsToAddToFavoriteJson(int webUserId, int buildingId, int type, int roomTypeId) {
            // Returns the response as an unparsed string, with the same four positional arguments.
            return ((string)(this.Invoke("OutlookGetRoomsToAddToFavoriteJson", new object[] {
                        webUserId,
                        buildingId,
                        type,
                        roomTypeId})[0]));
        }
        
        /// <remarks/>
        public void OutlookGetRoomsToAddToFavoriteJsonAsync(int webUserId, int buildingId, int type, int roomTypeId) {
            // Forwards with a null userState.
            this.OutlookGetRoomsToAddToFavoriteJsonAsync(webUserId, buildingId, type, roomTypeId, null);
        }
        
        /// <remarks/>
        public void OutlookGetRoomsToAddToFavoriteJsonAsync(int webUserId, int buildingId, int type, int roomTypeId, object userState) {
            // Cached callback for the Json variant, built once.
            if ((this.OutlookGetRoomsToAddToFavoriteJsonOperationCompleted == null)) {
                this.OutlookGetRoomsToAddToFavoriteJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetRoomsToAddToFavoriteJsonOperationCompleted);
            }
            // Non-blocking start; completion flows to
            // OnOutlookGetRoomsToAddToFavoriteJsonOperationCompleted.
            this.InvokeAsync("OutlookGetRoomsToAddToFavoriteJson", new object[] {
                        webUserId,
                        buildingId,
                        type,
                        roomTypeId}, this.OutlookGetRoomsToAddToFavoriteJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Drops the result when no handler is attached.
        /// </summary>
        private void OnOutlookGetRoomsToAddToFavoriteJsonOperationCompleted(object arg) {
            if ((this.OutlookGetRoomsToAddToFavoriteJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Packages the string result along with the error, cancellation flag and
                // userState.
                this.OutlookGetRoomsToAddToFavoriteJsonCompleted(this, new OutlookGetRoomsToAddToFavoriteJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookSaveFavorites", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void OutlookSaveFavorites(int webUserId, string viewName, string roomsXml, string auditName) {
            // The operation returns nothing, so the array from Invoke is ignored; success shows
            // only as the absence of an exception. roomsXml is sent as an ordinary string element,
            // so its XML markup is escaped as text rather than embedded as child nodes.
            this.Invoke("OutlookSaveFavorites", new object[] {
                        webUserId,
                        viewName,
                        roomsXml,
                        auditName});
        }
        
        /// <remarks/>
        public void OutlookSaveFavoritesAsync(int webUserId, string viewName, string roomsXml, string auditName) {
            // Forwards with a null userState.
            this.OutlookSaveFavoritesAsync(webUserId, viewName, roomsXml, auditName, null);
        }
        
        /// <remarks/>
        public void OutlookSaveFavoritesAsync(int webUserId, string viewName, string roomsXml, string auditName, object userState) {
            // Cached callback for the save operation, created on the first async call.
            if ((this.OutlookSaveFavoritesOperationCompleted == null)) {
                this.OutlookSaveFavoritesOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookSaveFavoritesOperationCompleted);
            }
            // Non-blocking save; the four values must keep the order webUserId, viewName,
            // roomsXml, auditName.
            this.InvokeAsync("OutlookSaveFavorites", new object[] {
                        webUserId,
                        viewName,
                        roomsXml,
                        auditName}, this.OutlookSaveFavoritesOperationCompleted, userState);
        }
        
        /// <summary>
        /// Completion for a void operation: there is no result to convert, only the outcome.
        /// </summary>
        private void OnOutlookSaveFavoritesOperationCompleted(object arg) {
            if ((this.OutlookSaveFavoritesCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Plain AsyncCompletedEventArgs is used because there is no return value; a
                // handler learns about success only from Error being null and Cancelled being
                // false.
                this.OutlookSaveFavoritesCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetPriceOfResources", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public decimal OutlookGetPriceOfResources(string resourceXml, int processTemplateId, int ratePlanId, System.DateTime timeBookingStart, System.DateTime timeBookingEnd, System.DateTime timeEventStart, System.DateTime timeEventEnd, System.DateTime soStart, System.DateTime soEnd) {
            // Element 0 is unboxed to decimal. The eight DateTime values travel as xsd:dateTime,
            // whose text the XML serializer writes according to each value's Kind: Utc gets a Z
            // suffix, Local gets the machine's offset and Unspecified gets none. Callers should
            // set Kind on purpose, since the same clock time can be sent as different instants.
            return ((decimal)(this.Invoke("OutlookGetPriceOfResources", new object[] {
                        resourceXml,
                        processTemplateId,
                        ratePlanId,
                        timeBookingStart,
                        timeBookingEnd,
                        timeEventStart,
                        timeEventEnd,
                        soStart,
                        soEnd})[0]));
        }
        
        /// <remarks/>
        public void OutlookGetPriceOfResourcesAsync(string resourceXml, int processTemplateId, int ratePlanId, System.DateTime timeBookingStart, System.DateTime timeBookingEnd, System.DateTime timeEventStart, System.DateTime timeEventEnd, System.DateTime soStart, System.DateTime soEnd) {
            // Forwards all nine pricing arguments with a null userState.
            this.OutlookGetPriceOfResourcesAsync(resourceXml, processTemplateId, ratePlanId, timeBookingStart, timeBookingEnd, timeEventStart, timeEventEnd, soStart, soEnd, null);
        }
        
        /// <remarks/>
        public void OutlookGetPriceOfResourcesAsync(string resourceXml, int processTemplateId, int ratePlanId, System.DateTime timeBookingStart, System.DateTime timeBookingEnd, System.DateTime timeEventStart, System.DateTime timeEventEnd, System.DateTime soStart, System.DateTime soEnd, object userState) {
            // Cached callback for the pricing operation, built on first use.
            if ((this.OutlookGetPriceOfResourcesOperationCompleted == null)) {
                this.OutlookGetPriceOfResourcesOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetPriceOfResourcesOperationCompleted);
            }
            // Non-blocking start; the four start and end pairs must stay in this order, because
            // swapping same-typed DateTime entries still compiles.
            this.InvokeAsync("OutlookGetPriceOfResources", new object[] {
                        resourceXml,
                        processTemplateId,
                        ratePlanId,
                        timeBookingStart,
                        timeBookingEnd,
                        timeEventStart,
                        timeEventEnd,
                        soStart,
                        soEnd}, this.OutlookGetPriceOfResourcesOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises OutlookGetPriceOfResourcesCompleted only when a handler is attached.
        /// </summary>
        private void OnOutlookGetPriceOfResourcesOperationCompleted(object arg) {
            if ((this.OutlookGetPriceOfResourcesCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The args object reads the decimal price from Results; check Error first, because
                // a failed call leaves no price to read.
                this.OutlookGetPriceOfResourcesCompleted(this, new OutlookGetPriceOfResourcesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OulookSubscribeToNotifications", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void OulookSubscribeToNotifications(int webUserId, string primarySmtpAddress, string watermark) {
            // The operation name is spelled Oulook here, in the attribute and in the method name;
            // Invoke finds the method by this string, so all three must stay identical for the
            // call to resolve. No value is returned.
            this.Invoke("OulookSubscribeToNotifications", new object[] {
                        webUserId,
                        primarySmtpAddress,
                        watermark});
        }
        
        /// <remarks/>
        public void OulookSubscribeToNotificationsAsync(int webUserId, string primarySmtpAddress, string watermark) {
            // Forwards with a null userState.
            this.OulookSubscribeToNotificationsAsync(webUserId, primarySmtpAddress, watermark, null);
        }
        
        /// <remarks/>
        public void OulookSubscribeToNotificationsAsync(int webUserId, string primarySmtpAddress, string watermark, object userState) {
            // Cached callback for the subscription operation.
            if ((this.OulookSubscribeToNotificationsOperationCompleted == null)) {
                this.OulookSubscribeToNotificationsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOulookSubscribeToNotificationsOperationCompleted);
            }
            // Non-blocking subscribe; the argument order is webUserId, primarySmtpAddress,
            // watermark.
            this.InvokeAsync("OulookSubscribeToNotifications", new object[] {
                        webUserId,
                        primarySmtpAddress,
                        watermark}, this.OulookSubscribeToNotificationsOperationCompleted, userState);
        }
        
        /// <summary>
        /// Completion for a void operation, raised only when a handler is attached.
        /// </summary>
        private void OnOulookSubscribeToNotificationsOperationCompleted(object arg) {
            if ((this.OulookSubscribeToNotificationsCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Only the outcome is reported through plain AsyncCompletedEventArgs; there is no
                // result.
                this.OulookSubscribeToNotificationsCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }

        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetUsedInventoryQuantity", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public UsedInventoryResponseModel[] GetUsedInventoryQuantity(UsedInventoryRequestModel[] requests) {
            // The request models are serialized as a sequence of elements, and the response
            // elements are deserialized into the UsedInventoryResponseModel array cast here.
            return ((UsedInventoryResponseModel[])(this.Invoke("GetUsedInventoryQuantity", new object[] {
                        requests})[0]));
        }
        
        /// <remarks/>
        public void GetUsedInventoryQuantityAsync(UsedInventoryRequestModel[] requests) {
            // Forwards with a null userState.
            this.GetUsedInventoryQuantityAsync(requests, null);
        }
        
        /// <remarks/>
        public void GetUsedInventoryQuantityAsync(UsedInventoryRequestModel[] requests, object userState) {
            // Cached callback for the inventory operation, created once.
            if ((this.GetUsedInventoryQuantityOperationCompleted == null)) {
                this.GetUsedInventoryQuantityOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGetUsedInventoryQuantityOperationCompleted);
            }
            // The single array argument is wrapped in an object array of length one, so the
            // service receives it as one parameter and not as separate arguments.
            this.InvokeAsync("GetUsedInventoryQuantity", new object[] {
                        requests}, this.GetUsedInventoryQuantityOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises GetUsedInventoryQuantityCompleted only when a handler is attached.
        /// </summary>
        private void OnGetUsedInventoryQuantityOperationCompleted(object arg) {
            if ((this.GetUsedInventoryQuantityCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The args object exposes the response model array read from Results.
                this.GetUsedInventoryQuantityCompleted(this, new GetUsedInventoryQuantityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }

        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetVersion", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string GetVersion() {
            // An empty argument array matches an operation with no parameters; Invoke still
            // returns an array whose element 0 holds the version string.
            return ((string)(this.Invoke("GetVersion", new object[0])[0]));
        }
        
        /// <remarks/>
        public void GetVersionAsync() {
            // Forwards with a null userState.
            this.GetVersionAsync(null);
        }
        
        /// <remarks/>
        public void GetVersionAsync(object userState) {
            // Cached callback for the version operation.
            if ((this.GetVersionOperationCompleted == null)) {
                this.GetVersionOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGetVersionOperationCompleted);
            }
            // Non-blocking version request with no arguments.
            this.InvokeAsync("GetVersion", new object[0], this.GetVersionOperationCompleted, userState);
        }
        
        /// <summary>
        /// Discards the version string when no handler is attached.
        /// </summary>
        private void OnGetVersionOperationCompleted(object arg) {
            if ((this.GetVersionCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The version string is read from Results by the args object.
                this.GetVersionCompleted(this, new GetVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }

        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetAvailability", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Xml.XmlNode GetAvailability(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string[] emailAddresses, System.DateTime start, System.DateTime end, int minuteIncrement, int bias, System.DateTime standardTimeStartDate, int standardBias, System.DateTime daylightStartDate, int daylightBias, bool throwOnResolveError, string[] displayNames, string timeZoneId) {
            // Sends sixteen positional values, credentials included, as ordinary string elements
            // of the request. The time-zone values bias, standardBias, daylightBias and the two
            // transition dates pass through unchanged; this proxy computes nothing from them. The
            // result is a raw XmlNode rather than a typed object, so callers navigate the returned
            // XML themselves.
            return ((System.Xml.XmlNode)(this.Invoke("GetAvailability", new object[] {
                        userName,
                        password,
                        emailOfUserMakingRequest,
                        customCalendarOverride,
                        emailAddresses,
                        start,
                        end,
                        minuteIncrement,
                        bias,
                        standardTimeStartDate,
                        standardBias,
                        daylightStartDate,
                        daylightBias,
                        throwOnResolveError,
                        displayNames,
                        timeZoneId})[0]));
        }
        
        /// <remarks/>
        public void GetAvailabilityAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string[] emailAddresses, System.DateTime start, System.DateTime end, int minuteIncrement, int bias, System.DateTime standardTimeStartDate, int standardBias, System.DateTime daylightStartDate, int daylightBias, bool throwOnResolveError, string[] displayNames, string timeZoneId) {
            // Forwards all sixteen arguments with a null userState.
            this.GetAvailabilityAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, emailAddresses, start, end, minuteIncrement, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, throwOnResolveError, displayNames, timeZoneId, null);
        }
        
        /// <remarks/>
        public void GetAvailabilityAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string[] emailAddresses, System.DateTime start, System.DateTime end, int minuteIncrement, int bias, System.DateTime standardTimeStartDate, int standardBias, System.DateTime daylightStartDate, int daylightBias, bool throwOnResolveError, string[] displayNames, string timeZoneId, object userState) {
            // Cached callback for the availability operation, built on the first async call.
            if ((this.GetAvailabilityOperationCompleted == null)) {
                this.GetAvailabilityOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGetAvailabilityOperationCompleted);
            }
            // Same sixteen positional values as the blocking call; several neighbors share a type
            // (string[], DateTime, int), so a reordering mistake compiles but sends wrong data.
            this.InvokeAsync("GetAvailability", new object[] {
                        userName,
                        password,
                        emailOfUserMakingRequest,
                        customCalendarOverride,
                        emailAddresses,
                        start,
                        end,
                        minuteIncrement,
                        bias,
                        standardTimeStartDate,
                        standardBias,
                        daylightStartDate,
                        daylightBias,
                        throwOnResolveError,
                        displayNames,
                        timeZoneId}, this.GetAvailabilityOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises GetAvailabilityCompleted only when a handler is attached.
        /// </summary>
        private void OnGetAvailabilityOperationCompleted(object arg) {
            if ((this.GetAvailabilityCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The args object exposes the XmlNode from Results; check Error and Cancelled
                // before reading it.
                this.GetAvailabilityCompleted(this, new GetAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }

        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/CreateMeetingAndSendInvitations", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void CreateMeetingAndSendInvitations(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string[] attendeeEmailAddresses, System.DateTime startTime, System.DateTime endTime, string location, string subject, string messageBody, int reminderMinutesBeforeStart, string busyStatus, string timezoneName, int bias, System.DateTime standardTimeStartDate, int standardBias, System.DateTime daylightStartDate, int daylightBias, int recurrenceType, int recurrenceInterval, string weeklyDaysOfWeek, int dayOfWeekIndex, int monthlyDayOfWeek, int dayOfMonth, int rangeType, System.DateTime rangeStartDate, System.DateTime rangeEndDate, int numberOfOccurencces, System.DateTime[] datesFromRecurrence, string recurrenceRule, string attachmentName, string base64AttachmentData, string attachmentContentType, System.DateTime[] gmtStarts, System.DateTime[] gmtEnds, int reservationId, bool markPrivate) {
            // Thirty-seven values are matched by position to the operation's parameters, so any
            // added or removed parameter must be changed at the same place in this array or every
            // later value shifts. The attachment is sent as a caller-encoded base64 string, not a
            // byte array, so no encoding happens here. Nothing is returned.
            this.Invoke("CreateMeetingAndSendInvitations", new object[] {
                        userName,
                        password,
                        emailOfUserMakingRequest,
                        customCalendarOverride,
                        attendeeEmailAddresses,
                        startTime,
                        endTime,
                        location,
                        subject,
                        messageBody,
                        reminderMinutesBeforeStart,
                        busyStatus,
                        timezoneName,
                        bias,
                        standardTimeStartDate,
                        standardBias,
                        daylightStartDate,
                        daylightBias,
                        recurrenceType,
                        recurrenceInterval,
                        weeklyDaysOfWeek,
                        dayOfWeekIndex,
                        monthlyDayOfWeek,
                        dayOfMonth,
                        rangeType,
                        rangeStartDate,
                        rangeEndDate,
                        numberOfOccurencces,
                        datesFromRecurrence,
                        recurrenceRule,
                        attachmentName,
                        base64AttachmentData,
                        attachmentContentType,
                        gmtStarts,
                        gmtEnds,
                        reservationId,
                        markPrivate});
        }
        
        /// <remarks/>
        public void CreateMeetingAndSendInvitationsAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string[] attendeeEmailAddresses, System.DateTime startTime, System.DateTime endTime, string location, string subject, string messageBody, int reminderMinutesBeforeStart, string busyStatus, string timezoneName, int bias, System.DateTime standardTimeStartDate, int standardBias, System.DateTime daylightStartDate, int daylightBias, int recurrenceType, int recurrenceInterval, string weeklyDaysOfWeek, int dayOfWeekIndex, int monthlyDayOfWeek, int dayOfMonth, int rangeType, System.DateTime rangeStartDate, System.DateTime rangeEndDate, int numberOfOccurencces, System.DateTime[] datesFromRecurrence, string recurrenceRule, string attachmentName, string base64AttachmentData, string attachmentContentType, System.DateTime[] gmtStarts, System.DateTime[] gmtEnds, int reservationId, bool markPrivate) {
            // Forwards all thirty-seven arguments with a null userState.
            this.CreateMeetingAndSendInvitationsAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, attendeeEmailAddresses, startTime, endTime, location, subject, messageBody, reminderMinutesBeforeStart, busyStatus, timezoneName, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, recurrenceType, recurrenceInterval, weeklyDaysOfWeek, dayOfWeekIndex, monthlyDayOfWeek, dayOfMonth, rangeType, rangeStartDate, rangeEndDate, numberOfOccurencces, datesFromRecurrence, recurrenceRule, attachmentName, base64AttachmentData, attachmentContentType, gmtStarts, gmtEnds, reservationId, markPrivate, null);
        }
        
        /// <remarks/>
        public void CreateMeetingAndSendInvitationsAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string[] attendeeEmailAddresses, System.DateTime startTime, System.DateTime endTime, string location, string subject, string messageBody, int reminderMinutesBeforeStart, string busyStatus, string timezoneName, int bias, System.DateTime standardTimeStartDate, int standardBias, System.DateTime daylightStartDate, int daylightBias, int recurrenceType, int recurrenceInterval, string weeklyDaysOfWeek, int dayOfWeekIndex, int monthlyDayOfWeek, int dayOfMonth, int rangeType, System.DateTime rangeStartDate, System.DateTime rangeEndDate, int numberOfOccurencces, System.DateTime[] datesFromRecurrence, string recurrenceRule, string attachmentName, string base64AttachmentData, string attachmentContentType, System.DateTime[] gmtStarts, System.DateTime[] gmtEnds, int reservationId, bool markPrivate, object userState) {
            // Cached callback for the meeting creation operation, created once.
            if ((this.CreateMeetingAndSendInvitationsOperationCompleted == null)) {
                this.CreateMeetingAndSendInvitationsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnCreateMeetingAndSendInvitationsOperationCompleted);
            }
            // Non-blocking start with the same thirty-seven positional values as the blocking
            // call, followed by the callback and userState.
            this.InvokeAsync("CreateMeetingAndSendInvitations", new object[] {
                        userName,
                        password,
                        emailOfUserMakingRequest,
                        customCalendarOverride,
                        attendeeEmailAddresses,
                        startTime,
                        endTime,
                        location,
                        subject,
                        messageBody,
                        reminderMinutesBeforeStart,
                        busyStatus,
                        timezoneName,
                        bias,
                        standardTimeStartDate,
                        standardBias,
                        daylightStartDate,
                        daylightBias,
                        recurrenceType,
                        recurrenceInterval,
                        weeklyDaysOfWeek,
                        dayOfWeekIndex,
                        monthlyDayOfWeek,
                        dayOfMonth,
                        rangeType,
                        rangeStartDate,
                        rangeEndDate,
                        numberOfOccurencces,
                        datesFromRecurrence,
                        recurrenceRule,
                        attachmentName,
                        base64AttachmentData,
                        attachmentContentType,
                        gmtStarts,
                        gmtEnds,
                        reservationId,
                        markPrivate}, this.CreateMeetingAndSendInvitationsOperationCompleted, userState);
        }
        
        /// <summary>
        /// Completion for a void operation, raised only when a handler is attached.
        /// </summary>
        private void OnCreateMeetingAndSendInvitationsOperationCompleted(object arg) {
            if ((this.CreateMeetingAndSendInvitationsCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Only the outcome is reported through AsyncCompletedEventArgs, because the
                // operation returns no value.
                this.CreateMeetingAndSendInvitationsCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/SyncMeetingAndSendInvitations", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void SyncMeetingAndSendInvitations(int reservationId, System.DateTime gmtStart) {
            // No value is returned. gmtStart is written as xsd:dateTime according to its Kind, so
            // a value built with Kind Utc is sent with a Z suffix, while Unspecified is sent
            // without any offset.
            this.Invoke("SyncMeetingAndSendInvitations", new object[] {
                        reservationId,
                        gmtStart});
        }
        
        /// <remarks/>
        public void SyncMeetingAndSendInvitationsAsync(int reservationId, System.DateTime gmtStart) {
            // Forwards with a null userState to the overload that takes one.
            this.SyncMeetingAndSendInvitationsAsync(reservationId, gmtStart, null);
        }
        
        /// <remarks/>
        public void SyncMeetingAndSendInvitationsAsync(int reservationId, System.DateTime gmtStart, object userState) {
            // Lazily binds the completion callback for this operation and caches it in its field.
            if ((this.SyncMeetingAndSendInvitationsOperationCompleted == null)) {
                this.SyncMeetingAndSendInvitationsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnSyncMeetingAndSendInvitationsOperationCompleted);
            }
            // Non-blocking start; the argument order is reservationId, then gmtStart, and the
            // result arrives later through the cached callback.
            this.InvokeAsync("SyncMeetingAndSendInvitations", new object[] {
                        reservationId,
                        gmtStart}, this.SyncMeetingAndSendInvitationsOperationCompleted, userState);
        }
    }
}
