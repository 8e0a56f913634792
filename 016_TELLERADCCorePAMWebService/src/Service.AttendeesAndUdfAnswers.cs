/*
 * Wraps remote SOAP operations for meeting syncing, attendee lookup, calendar items and UDF
 * answers, each in the same four-part pattern. A blocking method packs its arguments into an
 * object array in parameter order, calls Invoke with the operation name and casts the first result
 * element to the return type. A short Async overload forwards a null user state to the full
 * overload. The full overload creates a per-operation SendOrPostCallback field on first use and
 * starts InvokeAsync. When the call finishes, the matching handler unwraps the
 * InvokeCompletedEventArgs and raises that operation's Completed event, or does nothing when no
 * handler is attached.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Threading;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace TELLERA.DC.Core.PAMWebService
{
    public partial class Service : SoapHttpClientProtocol
    {
        /// <summary>
        /// Completion handler for SyncMeetingAndSendInvitations calls started through InvokeAsync.
        /// That operation returns nothing, so the event gets plain AsyncCompletedEventArgs holding
        /// only the error, the cancellation flag and the user state.
        /// </summary>
        private void OnSyncMeetingAndSendInvitationsOperationCompleted(object arg)
        {
            // With no subscriber the outcome is dropped, including any Error, so an asynchronous
            // failure is visible only to code that attached a handler before the call completed.
            if (SyncMeetingAndSendInvitationsCompleted == null) return;
            // InvokeAsync hands the SendOrPostCallback an InvokeCompletedEventArgs typed as
            // object, and this cast restores access to Error, Cancelled, UserState and Results.
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            // The caller's userState comes back unchanged, which lets one handler tell apart
            // several pending calls of this operation.
            SyncMeetingAndSendInvitationsCompleted(this, new AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #region SyncMeetingDatesAndSendInvitations

        /// <summary>
        /// Document/literal wrapped binding serializes the arguments as child elements of a request
        /// wrapper named after the method. The parameter names, types and order here must therefore
        /// match the service contract. The first string is the SOAPAction sent with the request.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/SyncMeetingDatesAndSendInvitations", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public void SyncMeetingDatesAndSendInvitations(int reservationId, DateTime[] gmtStarts)
        {
            // Blocks until the response arrives. The operation returns nothing, so the result
            // array is discarded, and a SOAP fault from the server comes back as a SoapException
            // thrown from this call.
            Invoke("SyncMeetingDatesAndSendInvitations", new object[] { reservationId, gmtStarts });
        }

        /// <summary>
        /// Starts the call without a user state and returns at once. The outcome is reported only
        /// through SyncMeetingDatesAndSendInvitationsCompleted.
        /// </summary>
        public void SyncMeetingDatesAndSendInvitationsAsync(int reservationId, DateTime[] gmtStarts)
        {
            // With null, the completion args carry a null UserState, so a handler cannot tell this
            // call apart from other calls started the same way.
            SyncMeetingDatesAndSendInvitationsAsync(reservationId, gmtStarts, null);
        }

        public void SyncMeetingDatesAndSendInvitationsAsync(int reservationId, DateTime[] gmtStarts, object userState)
        {
            // The delegate is created on first use and reused by every later call. Every call of
            // this operation therefore shares one callback that routes to the handler below.
            if (SyncMeetingDatesAndSendInvitationsOperationCompleted == null)
                SyncMeetingDatesAndSendInvitationsOperationCompleted = new SendOrPostCallback(OnSyncMeetingDatesAndSendInvitationsOperationCompleted);
            // Returns immediately. InvokeAsync finds the method by the name given and maps the
            // array to its parameters by position, so this array must keep the synchronous
            // overload's order. userState is also the value CancelAsync takes to abort this call.
            InvokeAsync("SyncMeetingDatesAndSendInvitations", new object[] { reservationId, gmtStarts }, SyncMeetingDatesAndSendInvitationsOperationCompleted, userState);
        }

        /// <summary>
        /// Completion handler for the multi-date variant. Like the single-date one, it reports no
        /// result value, only the error, the cancellation flag and the user state.
        /// </summary>
        private void OnSyncMeetingDatesAndSendInvitationsOperationCompleted(object arg)
        {
            // The event is read when the call completes, so a handler attached after the call
            // started still receives this completion.
            if (SyncMeetingDatesAndSendInvitationsCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            SyncMeetingDatesAndSendInvitationsCompleted(this, new AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region SyncMeetingAndSendInvitationsQ

        /// <summary>
        /// Same shape as SyncMeetingAndSendInvitations plus a changeKey string as the third
        /// argument. In wrapped style the parameter names become element names, so renaming a
        /// parameter changes the request on the wire.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/SyncMeetingAndSendInvitationsQ", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public void SyncMeetingAndSendInvitationsQ(int reservationId, DateTime gmtStart, string changeKey)
        {
            // This is a void operation, so nothing is read back. Any failure surfaces as an
            // exception from Invoke.
            Invoke("SyncMeetingAndSendInvitationsQ", new object[] { reservationId, gmtStart, changeKey });
        }

        public void SyncMeetingAndSendInvitationsQAsync(int reservationId, DateTime gmtStart, string changeKey)
        {
            SyncMeetingAndSendInvitationsQAsync(reservationId, gmtStart, changeKey, null);
        }

        /// <summary>
        /// Full overload. userState is returned in the completion args and can be passed to
        /// CancelAsync to abort this specific call.
        /// </summary>
        public void SyncMeetingAndSendInvitationsQAsync(int reservationId, DateTime gmtStart, string changeKey, object userState)
        {
            if (SyncMeetingAndSendInvitationsQOperationCompleted == null)
                SyncMeetingAndSendInvitationsQOperationCompleted = new SendOrPostCallback(OnSyncMeetingAndSendInvitationsQOperationCompleted);
            // The array holds the same three values, in the same order, as the synchronous call,
            // because the serializer maps them by position to the parameters of the method named
            // here.
            InvokeAsync("SyncMeetingAndSendInvitationsQ", new object[] { reservationId, gmtStart, changeKey }, SyncMeetingAndSendInvitationsQOperationCompleted, userState);
        }

        /// <summary>
        /// Completion handler for the changeKey variant. It has no return value, so only the base
        /// AsyncCompletedEventArgs is built.
        /// </summary>
        private void OnSyncMeetingAndSendInvitationsQOperationCompleted(object arg)
        {
            if (SyncMeetingAndSendInvitationsQCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            SyncMeetingAndSendInvitationsQCompleted(this, new AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region ExistsInExchange

        /// <summary>
        /// First operation here with a result: the wrapped response holds one return element, which
        /// the serializer turns into a bool.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/ExistsInExchange", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public bool ExistsInExchange(int reservationId, DateTime gmtStart)
        {
            // Invoke returns the deserialized response values with the return value first, so
            // index 0 is the operation's result.
            object[] results = Invoke("ExistsInExchange", new object[] { reservationId, gmtStart });
            // results[0] arrives boxed as object, and the cast unboxes it to bool.
            return (bool)results[0];
        }

        public void ExistsInExchangeAsync(int reservationId, DateTime gmtStart)
        {
            ExistsInExchangeAsync(reservationId, gmtStart, null);
        }

        /// <summary>
        /// Full overload. The callback field is created once and then shared by every
        /// ExistsInExchange call.
        /// </summary>
        public void ExistsInExchangeAsync(int reservationId, DateTime gmtStart, object userState)
        {
            if (ExistsInExchangeOperationCompleted == null)
                ExistsInExchangeOperationCompleted = new SendOrPostCallback(OnExistsInExchangeOperationCompleted);
            // Unlike the void operations, the result comes back inside the completion args instead
            // of as a return value, because this method itself returns void.
            InvokeAsync("ExistsInExchange", new object[] { reservationId, gmtStart }, ExistsInExchangeOperationCompleted, userState);
        }

        /// <summary>
        /// Completion handler for ExistsInExchange. It builds the operation-specific args type from
        /// the Results array so the returned value reaches the subscriber.
        /// </summary>
        private void OnExistsInExchangeOperationCompleted(object arg)
        {
            if (ExistsInExchangeCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            // The whole Results array is passed along with Error, Cancelled and UserState, and the
            // args object is left to expose the value.
            ExistsInExchangeCompleted(this, new ExistsInExchangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region GetSyncAttendees

        /// <summary>
        /// Returns one AttendeesByDate for a reservation and a start time. The caller supplies the
        /// attendee list it currently holds as a string array.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetSyncAttendees", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public AttendeesByDate GetSyncAttendees(int reservationId, DateTime gmtStart, string[] currentAttendees)
        {
            // The string array is sent as a single argument and serialized as a list of elements
            // inside the wrapped request.
            object[] results = Invoke("GetSyncAttendees", new object[] { reservationId, gmtStart, currentAttendees });
            // A cast of a reference type passes null through, so a nil or missing return element
            // yields a null AttendeesByDate instead of an exception.
            return (AttendeesByDate)results[0];
        }

        public void GetSyncAttendeesAsync(int reservationId, DateTime gmtStart, string[] currentAttendees)
        {
            GetSyncAttendeesAsync(reservationId, gmtStart, currentAttendees, null);
        }

        /// <summary>
        /// Full overload. Completion arrives through GetSyncAttendeesCompleted with the returned
        /// AttendeesByDate carried in the args.
        /// </summary>
        public void GetSyncAttendeesAsync(int reservationId, DateTime gmtStart, string[] currentAttendees, object userState)
        {
            if (GetSyncAttendeesOperationCompleted == null)
                GetSyncAttendeesOperationCompleted = new SendOrPostCallback(OnGetSyncAttendeesOperationCompleted);
            InvokeAsync("GetSyncAttendees", new object[] { reservationId, gmtStart, currentAttendees }, GetSyncAttendeesOperationCompleted, userState);
        }

        /// <summary>
        /// Completion handler for GetSyncAttendees. Results is forwarded so subscribers get the
        /// AttendeesByDate produced by the service.
        /// </summary>
        private void OnGetSyncAttendeesOperationCompleted(object arg)
        {
            if (GetSyncAttendeesCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetSyncAttendeesCompleted(this, new GetSyncAttendeesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region GetSyncAttendeesWithExceptions

        /// <summary>
        /// Takes a master attendee list and an array of AttendeesByDate. That is the type
        /// GetSyncAttendees returns, so per-date results from that call fit directly into this
        /// array. The reply is one SyncAttendees object.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetSyncAttendeesWithExceptions", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public SyncAttendees GetSyncAttendeesWithExceptions(int reservationId, string[] masterAttendees, AttendeesByDate[] exceptions)
        {
            // The order is reservationId, then masterAttendees, then exceptions. The two arrays
            // differ in type, so mixing them up at a call site would not compile.
            object[] results = Invoke("GetSyncAttendeesWithExceptions", new object[] { reservationId, masterAttendees, exceptions });
            // A null return element yields a null SyncAttendees rather than throwing.
            return (SyncAttendees)results[0];
        }

        public void GetSyncAttendeesWithExceptionsAsync(int reservationId, string[] masterAttendees, AttendeesByDate[] exceptions)
        {
            GetSyncAttendeesWithExceptionsAsync(reservationId, masterAttendees, exceptions, null);
        }

        /// <summary>
        /// Full overload. It shares the lazy-callback pattern, and its completion args carry the
        /// SyncAttendees result.
        /// </summary>
        public void GetSyncAttendeesWithExceptionsAsync(int reservationId, string[] masterAttendees, AttendeesByDate[] exceptions, object userState)
        {
            if (GetSyncAttendeesWithExceptionsOperationCompleted == null)
                GetSyncAttendeesWithExceptionsOperationCompleted = new SendOrPostCallback(OnGetSyncAttendeesWithExceptionsOperationCompleted);
            InvokeAsync("GetSyncAttendeesWithExceptions", new object[] { reservationId, masterAttendees, exceptions }, GetSyncAttendeesWithExceptionsOperationCompleted, userState);
        }

        private void OnGetSyncAttendeesWithExceptionsOperationCompleted(object arg)
        {
            if (GetSyncAttendeesWithExceptionsCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetSyncAttendeesWithExceptionsCompleted(this, new GetSyncAttendeesWithExceptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region LookupAttendee

        /// <summary>
        /// Sends five strings with the credentials first and gets back a DataTable.
        /// LookupAttendeeModel takes exactly the same parameters but returns an AttendeeModel array
        /// instead.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/LookupAttendee", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public DataTable LookupAttendee(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string searchText)
        {
            // userName and password travel as ordinary elements of the request body, in the order
            // listed, alongside the requester's email, the override string and the search text.
            object[] results = Invoke("LookupAttendee", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText });
            // The DataTable is rebuilt by the serializer from the response, and a null return
            // element gives a null table.
            return (DataTable)results[0];
        }

        public void LookupAttendeeAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string searchText)
        {
            LookupAttendeeAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText, null);
        }

        /// <summary>
        /// Full overload. All five strings are passed in the same order as the blocking call, and
        /// the result arrives through LookupAttendeeCompleted.
        /// </summary>
        public void LookupAttendeeAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string searchText, object userState)
        {
            if (LookupAttendeeOperationCompleted == null)
                LookupAttendeeOperationCompleted = new SendOrPostCallback(OnLookupAttendeeOperationCompleted);
            InvokeAsync("LookupAttendee", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText }, LookupAttendeeOperationCompleted, userState);
        }

        private void OnLookupAttendeeOperationCompleted(object arg)
        {
            if (LookupAttendeeCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            LookupAttendeeCompleted(this, new LookupAttendeeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region LookupAttendeeModel

        /// <summary>
        /// Same inputs as LookupAttendee. Only the return shape differs: an array of AttendeeModel
        /// objects instead of a DataTable.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/LookupAttendeeModel", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public AttendeeModel[] LookupAttendeeModel(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string searchText)
        {
            object[] results = Invoke("LookupAttendeeModel", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText });
            // The cast accepts null, so a missing or nil return element gives a null array, which
            // callers should separate from an empty one.
            return (AttendeeModel[])results[0];
        }

        public void LookupAttendeeModelAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string searchText)
        {
            LookupAttendeeModelAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText, null);
        }

        public void LookupAttendeeModelAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string searchText, object userState)
        {
            if (LookupAttendeeModelOperationCompleted == null)
                LookupAttendeeModelOperationCompleted = new SendOrPostCallback(OnLookupAttendeeModelOperationCompleted);
            InvokeAsync("LookupAttendeeModel", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText }, LookupAttendeeModelOperationCompleted, userState);
        }

        private void OnLookupAttendeeModelOperationCompleted(object arg)
        {
            if (LookupAttendeeModelCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            LookupAttendeeModelCompleted(this, new LookupAttendeeModelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region ExplodeDistributionList

        /// <summary>
        /// Shares its first four arguments with the lookup calls and adds the address and display
        /// name of the distribution list. The result is a DataTable.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/ExplodeDistributionList", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public DataTable ExplodeDistributionList(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string emailOfDLtoExplode, string displayNameOfDLtoExplode)
        {
            // All six arguments are strings, so a swapped argument at a call site would compile
            // and silently reach the wrong request element.
            object[] results = Invoke("ExplodeDistributionList", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, emailOfDLtoExplode, displayNameOfDLtoExplode });
            return (DataTable)results[0];
        }

        public void ExplodeDistributionListAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string emailOfDLtoExplode, string displayNameOfDLtoExplode)
        {
            ExplodeDistributionListAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, emailOfDLtoExplode, displayNameOfDLtoExplode, null);
        }

        /// <summary>
        /// Full overload. It repeats the six strings in the same order, and completion comes
        /// through ExplodeDistributionListCompleted.
        /// </summary>
        public void ExplodeDistributionListAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string emailOfDLtoExplode, string displayNameOfDLtoExplode, object userState)
        {
            if (ExplodeDistributionListOperationCompleted == null)
                ExplodeDistributionListOperationCompleted = new SendOrPostCallback(OnExplodeDistributionListOperationCompleted);
            InvokeAsync("ExplodeDistributionList", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, emailOfDLtoExplode, displayNameOfDLtoExplode }, ExplodeDistributionListOperationCompleted, userState);
        }

        private void OnExplodeDistributionListOperationCompleted(object arg)
        {
            if (ExplodeDistributionListCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            ExplodeDistributionListCompleted(this, new ExplodeDistributionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region GetCalendarItem

        /// <summary>
        /// Fetches a DataSet for one calendar item identified by itemId and changeKey, plus a
        /// DateTime. Credentials and requester come first, as in the other calendar calls.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetCalendarItem", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public DataSet GetCalendarItem(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string itemId, string changeKey, DateTime gmtStart)
        {
            // XmlSerializer writes a DateTime according to its Kind: Utc values get a Z suffix,
            // Local values get the machine's offset, and Unspecified values get no zone. The Kind
            // of gmtStart therefore decides the time the service receives.
            object[] results = Invoke("GetCalendarItem", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart });
            return (DataSet)results[0];
        }

        public void GetCalendarItemAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string itemId, string changeKey, DateTime gmtStart)
        {
            GetCalendarItemAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart, null);
        }

        /// <summary>
        /// Full overload. The same seven values go in the same order, and the DataSet arrives in
        /// the completion args.
        /// </summary>
        public void GetCalendarItemAsync(string userName, string password, string emailOfUserMakingRequest, string customCalendarOverride, string itemId, string changeKey, DateTime gmtStart, object userState)
        {
            if (GetCalendarItemOperationCompleted == null)
                GetCalendarItemOperationCompleted = new SendOrPostCallback(OnGetCalendarItemOperationCompleted);
            InvokeAsync("GetCalendarItem", new object[] { userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart }, GetCalendarItemOperationCompleted, userState);
        }

        private void OnGetCalendarItemOperationCompleted(object arg)
        {
            if (GetCalendarItemCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetCalendarItemCompleted(this, new GetCalendarItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region GetIdsFromEntryId

        /// <summary>
        /// Unlike the credential-based calls, this one identifies the caller by an int webUserId
        /// and an email, sends subject, bookingsXml and entryId as strings, and returns a single
        /// string.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetIdsFromEntryId", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string GetIdsFromEntryId(int webUserId, string emailOfUserMakingRequest, string subject, string bookingsXml, string entryId)
        {
            // bookingsXml is a string parameter, so its markup is escaped as text inside the
            // request instead of being embedded as XML elements.
            object[] results = Invoke("GetIdsFromEntryId", new object[] { webUserId, emailOfUserMakingRequest, subject, bookingsXml, entryId });
            return (string)results[0];
        }

        public void GetIdsFromEntryIdAsync(int webUserId, string emailOfUserMakingRequest, string subject, string bookingsXml, string entryId)
        {
            GetIdsFromEntryIdAsync(webUserId, emailOfUserMakingRequest, subject, bookingsXml, entryId, null);
        }

        /// <summary>
        /// Full overload. The string result is read through the completion args of
        /// GetIdsFromEntryIdCompleted.
        /// </summary>
        public void GetIdsFromEntryIdAsync(int webUserId, string emailOfUserMakingRequest, string subject, string bookingsXml, string entryId, object userState)
        {
            if (GetIdsFromEntryIdOperationCompleted == null)
                GetIdsFromEntryIdOperationCompleted = new SendOrPostCallback(OnGetIdsFromEntryIdOperationCompleted);
            InvokeAsync("GetIdsFromEntryId", new object[] { webUserId, emailOfUserMakingRequest, subject, bookingsXml, entryId }, GetIdsFromEntryIdOperationCompleted, userState);
        }

        private void OnGetIdsFromEntryIdOperationCompleted(object arg)
        {
            if (GetIdsFromEntryIdCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetIdsFromEntryIdCompleted(this, new GetIdsFromEntryIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region GetReservationUdfAnswers

        /// <summary>
        /// First of three reservation UDF answer fetches, all keyed by reservationId, which return
        /// the answers as a DataSet, a string and a byte array.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetReservationUdfAnswers", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public DataSet GetReservationUdfAnswers(int reservationId)
        {
            // The only argument is the reservation id, and the DataSet comes back in results[0].
            object[] results = Invoke("GetReservationUdfAnswers", new object[] { reservationId });
            return (DataSet)results[0];
        }

        public void GetReservationUdfAnswersAsync(int reservationId)
        {
            GetReservationUdfAnswersAsync(reservationId, null);
        }

        public void GetReservationUdfAnswersAsync(int reservationId, object userState)
        {
            if (GetReservationUdfAnswersOperationCompleted == null)
                GetReservationUdfAnswersOperationCompleted = new SendOrPostCallback(OnGetReservationUdfAnswersOperationCompleted);
            InvokeAsync("GetReservationUdfAnswers", new object[] { reservationId }, GetReservationUdfAnswersOperationCompleted, userState);
        }

        private void OnGetReservationUdfAnswersOperationCompleted(object arg)
        {
            if (GetReservationUdfAnswersCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetReservationUdfAnswersCompleted(this, new GetReservationUdfAnswersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        /// <summary>
        /// Same input as GetReservationUdfAnswers, but the answers arrive as one string instead of
        /// a DataSet.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetReservationUdfAnswersJson", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string GetReservationUdfAnswersJson(int reservationId)
        {
            object[] results = Invoke("GetReservationUdfAnswersJson", new object[] { reservationId });
            return (string)results[0];
        }

        public void GetReservationUdfAnswersJsonAsync(int reservationId)
        {
            GetReservationUdfAnswersJsonAsync(reservationId, null);
        }

        public void GetReservationUdfAnswersJsonAsync(int reservationId, object userState)
        {
            if (GetReservationUdfAnswersJsonOperationCompleted == null)
                GetReservationUdfAnswersJsonOperationCompleted = new SendOrPostCallback(OnGetReservationUdfAnswersJsonOperationCompleted);
            InvokeAsync("GetReservationUdfAnswersJson", new object[] { reservationId }, GetReservationUdfAnswersJsonOperationCompleted, userState);
        }

        private void OnGetReservationUdfAnswersJsonOperationCompleted(object arg)
        {
            if (GetReservationUdfAnswersJsonCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetReservationUdfAnswersJsonCompleted(this, new GetReservationUdfAnswersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        /// <summary>
        /// The return attribute maps the response element to base64Binary, so the serializer
        /// decodes its base64 text into the byte array. For example, a 3-byte payload travels as 4
        /// characters and a 6-byte payload as 8.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetReservationUdfAnswersBin", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] GetReservationUdfAnswersBin(int reservationId)
        {
            object[] results = Invoke("GetReservationUdfAnswersBin", new object[] { reservationId });
            // The decoded bytes are returned as they are, and a null return element gives a null
            // array.
            return (byte[])results[0];
        }

        public void GetReservationUdfAnswersBinAsync(int reservationId)
        {
            GetReservationUdfAnswersBinAsync(reservationId, null);
        }

        /// <summary>
        /// Full overload. The byte array result is delivered in the completion args of
        /// GetReservationUdfAnswersBinCompleted.
        /// </summary>
        public void GetReservationUdfAnswersBinAsync(int reservationId, object userState)
        {
            if (GetReservationUdfAnswersBinOperationCompleted == null)
                GetReservationUdfAnswersBinOperationCompleted = new SendOrPostCallback(OnGetReservationUdfAnswersBinOperationCompleted);
            InvokeAsync("GetReservationUdfAnswersBin", new object[] { reservationId }, GetReservationUdfAnswersBinOperationCompleted, userState);
        }

        private void OnGetReservationUdfAnswersBinOperationCompleted(object arg)
        {
            if (GetReservationUdfAnswersBinCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetReservationUdfAnswersBinCompleted(this, new GetReservationUdfAnswersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region GetServiceOrderUdfAnswers

        /// <summary>
        /// Service-order counterpart of the reservation UDF fetches, keyed by serviceOrderId. Its
        /// three variants return a DataSet, a string and a base64-decoded byte array.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetServiceOrderUdfAnswers", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public DataSet GetServiceOrderUdfAnswers(int serviceOrderId)
        {
            object[] results = Invoke("GetServiceOrderUdfAnswers", new object[] { serviceOrderId });
            return (DataSet)results[0];
        }

        public void GetServiceOrderUdfAnswersAsync(int serviceOrderId)
        {
            GetServiceOrderUdfAnswersAsync(serviceOrderId, null);
        }

        public void GetServiceOrderUdfAnswersAsync(int serviceOrderId, object userState)
        {
            if (GetServiceOrderUdfAnswersOperationCompleted == null)
                GetServiceOrderUdfAnswersOperationCompleted = new SendOrPostCallback(OnGetServiceOrderUdfAnswersOperationCompleted);
            InvokeAsync("GetServiceOrderUdfAnswers", new object[] { serviceOrderId }, GetServiceOrderUdfAnswersOperationCompleted, userState);
        }

        private void OnGetServiceOrderUdfAnswersOperationCompleted(object arg)
        {
            if (GetServiceOrderUdfAnswersCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetServiceOrderUdfAnswersCompleted(this, new GetServiceOrderUdfAnswersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        /// <summary>
        /// Same input as GetServiceOrderUdfAnswers, but the answers come back as a single string.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetServiceOrderUdfAnswersJson", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string GetServiceOrderUdfAnswersJson(int serviceOrderId)
        {
            object[] results = Invoke("GetServiceOrderUdfAnswersJson", new object[] { serviceOrderId });
            return (string)results[0];
        }

        public void GetServiceOrderUdfAnswersJsonAsync(int serviceOrderId)
        {
            GetServiceOrderUdfAnswersJsonAsync(serviceOrderId, null);
        }

        public void GetServiceOrderUdfAnswersJsonAsync(int serviceOrderId, object userState)
        {
            if (GetServiceOrderUdfAnswersJsonOperationCompleted == null)
                GetServiceOrderUdfAnswersJsonOperationCompleted = new SendOrPostCallback(OnGetServiceOrderUdfAnswersJsonOperationCompleted);
            InvokeAsync("GetServiceOrderUdfAnswersJson", new object[] { serviceOrderId }, GetServiceOrderUdfAnswersJsonOperationCompleted, userState);
        }

        private void OnGetServiceOrderUdfAnswersJsonOperationCompleted(object arg)
        {
            if (GetServiceOrderUdfAnswersJsonCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetServiceOrderUdfAnswersJsonCompleted(this, new GetServiceOrderUdfAnswersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        /// <summary>
        /// As with the reservation variant, the base64Binary mapping turns the response text into
        /// raw bytes before the cast.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/GetServiceOrderUdfAnswersBin", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] GetServiceOrderUdfAnswersBin(int serviceOrderId)
        {
            object[] results = Invoke("GetServiceOrderUdfAnswersBin", new object[] { serviceOrderId });
            return (byte[])results[0];
        }

        public void GetServiceOrderUdfAnswersBinAsync(int serviceOrderId)
        {
            GetServiceOrderUdfAnswersBinAsync(serviceOrderId, null);
        }

        /// <summary>
        /// Full overload. Completion goes through GetServiceOrderUdfAnswersBinCompleted with the
        /// byte array in its args.
        /// </summary>
        public void GetServiceOrderUdfAnswersBinAsync(int serviceOrderId, object userState)
        {
            if (GetServiceOrderUdfAnswersBinOperationCompleted == null)
                GetServiceOrderUdfAnswersBinOperationCompleted = new SendOrPostCallback(OnGetServiceOrderUdfAnswersBinOperationCompleted);
            InvokeAsync("GetServiceOrderUdfAnswersBin", new object[] { serviceOrderId }, GetServiceOrderUdfAnswersBinOperationCompleted, userState);
        }

        private void OnGetServiceOrderUdfAnswersBinOperationCompleted(object arg)
        {
            if (GetServiceOrderUdfAnswersBinCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            GetServiceOrderUdfAnswersBinCompleted(this, new GetServiceOrderUdfAnswersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion

        #region SaveReservationUdfAnswers

        /// <summary>
        /// Sends UDF answers for a reservation as an XML string together with an auditName string,
        /// and returns the int from the response unchanged.
        /// </summary>
        [SoapDocumentMethod("http://www.obbevo.com/SaveReservationUdfAnswers", RequestNamespace = "http://www.obbevo.com/", ResponseNamespace = "http://www.obbevo.com/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public int SaveReservationUdfAnswers(int reservationId, string udfXml, string auditName)
        {
            // udfXml is a string parameter, so its markup is escaped as text in the request and
            // not sent as nested XML elements.
            object[] results = Invoke("SaveReservationUdfAnswers", new object[] { reservationId, udfXml, auditName });
            // results[0] is boxed and unboxes to int here.
            return (int)results[0];
        }

        /// <summary>
        /// Starts the save with a null user state. The completing overload taking userState
        /// follows.
        /// </summary>
        public void SaveReservationUdfAnswersAsync(int reservationId, string udfXml, string auditName)
        {
            SaveReservationUdfAnswersAsync(reservationId, udfXml, auditName, null);
        }

        /// <summary>
        /// Full overload. The callback created on first use routes completion to
        /// OnSaveReservationUdfAnswersOperationCompleted.
        /// </summary>
        public void SaveReservationUdfAnswersAsync(int reservationId, string udfXml, string auditName, object userState)
        {
            if (SaveReservationUdfAnswersOperationCompleted == null)
                SaveReservationUdfAnswersOperationCompleted = new SendOrPostCallback(OnSaveReservationUdfAnswersOperationCompleted);
            InvokeAsync("SaveReservationUdfAnswers", new object[] { reservationId, udfXml, auditName }, SaveReservationUdfAnswersOperationCompleted, userState);
        }

        /// <summary>
        /// Forwards Results so subscribers can read the int the service returned, once Error is
        /// null and Cancelled is false.
        /// </summary>
        private void OnSaveReservationUdfAnswersOperationCompleted(object arg)
        {
            if (SaveReservationUdfAnswersCompleted == null) return;
            var invokeArgs = (InvokeCompletedEventArgs)arg;
            SaveReservationUdfAnswersCompleted(this, new SaveReservationUdfAnswersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        #endregion
    }
}
