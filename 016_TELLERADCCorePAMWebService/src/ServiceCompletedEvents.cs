/*
 * Defines the event-argument classes and their handler delegates that report the end of
 * asynchronous service calls in this namespace. Each typed arguments class is created internally
 * from an object array plus an exception, a cancel flag and a user state. Its Result getter first
 * calls RaiseExceptionIfNecessary, so a failed or cancelled call throws at that point. Only after
 * that check does it cast element 0 of the array to the operation's result type. Many operations
 * come in three forms that differ only in whether Result is a DataSet, a byte array or a string,
 * and the code that reads Result must match the form it subscribed to.
 */
namespace TELLERA.DC.Core.PAMWebService {

    // Completion delegates and event arguments of the Service proxy's asynchronous calls, in the
    // shape the proxy pieces raise them: an operation with a result hands it on through Result,
    // an operation without one (or whose pieces raise no typed arguments) uses AsyncCompletedEventArgs.

    /// <remarks/>
    public delegate void OutlookGetWebUserRoomsCompletedEventHandler(object sender, OutlookGetWebUserRoomsCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetWebUserRoomsCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the array the constructor receives, by reference. Result reads only element 0, so
        /// any further elements are carried along but never looked at. Nothing in this class writes
        /// the field after construction.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Internal, so only code in the same assembly creates these arguments. The exception,
        /// cancel flag and user state go to AsyncCompletedEventArgs, which exposes them as Error,
        /// Cancelled and UserState. The results array is taken as given; its length and contents
        /// are not checked here.
        /// </summary>
        internal OutlookGetWebUserRoomsCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // AsyncCompletedEventArgs.RaiseExceptionIfNecessary throws
                // InvalidOperationException when Cancelled is true, and a
                // TargetInvocationException wrapping Error when Error is set; otherwise it
                // returns. Because this runs before results is touched, a failed or cancelled call
                // reports that state instead of whatever the array holds.
                this.RaiseExceptionIfNecessary();
                // Reference cast: a null in slot 0 comes back as null, and an object of any other
                // type throws InvalidCastException. Every reader gets the same DataSet instance,
                // so edits one handler makes to its tables are seen by the next.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetWebUserRoomsBinCompletedEventHandler(object sender, OutlookGetWebUserRoomsBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetWebUserRoomsBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Same single-slot layout as the DataSet form of this operation. Only the declared type of
        /// Result differs across the plain, Bin and Json forms.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Arguments are forwarded unchanged. With an empty array and no error or cancel set,
        /// construction still succeeds, and the problem only appears when Result is read, as an
        /// IndexOutOfRangeException on slot 0.
        /// </summary>
        internal OutlookGetWebUserRoomsBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Runs on every read of Result, not just the first, so reading the property twice
                // after a failed call throws twice. A handler that wants to avoid the exception
                // should check e.Error and e.Cancelled first, since neither of those throws.
                this.RaiseExceptionIfNecessary();
                // Returns the stored byte array itself, without copying it, so writing into it
                // changes the bytes every later reader of Result sees. A zero-length array is a
                // valid result here and is distinct from null.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetWebUserRoomsJsonCompletedEventHandler(object sender, OutlookGetWebUserRoomsJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetWebUserRoomsJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// One slot holds the whole result, and for this form it must be a string.
        /// </summary>
        private object[] results;
        
        internal OutlookGetWebUserRoomsJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // With Cancelled true, this throws InvalidOperationException even when the array
                // holds a usable string, so a cancelled call never yields a value.
                this.RaiseExceptionIfNecessary();
                // Casts object to string. Strings cannot be changed, so handing the same instance
                // to several handlers has no side effects. A null slot yields null, not an empty
                // string.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetRoomsToAddToFavoriteCompletedEventHandler(object sender, OutlookGetRoomsToAddToFavoriteCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetRoomsToAddToFavoriteCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Carries the completed call's results array, while the base class keeps the error, cancel
        /// flag and user state.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// userState is exposed as UserState. This lets a handler tell apart several outstanding
        /// calls to the same operation, because each call's token comes back with its own
        /// completion.
        /// </summary>
        internal OutlookGetRoomsToAddToFavoriteCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Checking first also protects against a results array that is null when the call
                // failed: the exception for the real error is thrown before any index is
                // attempted.
                this.RaiseExceptionIfNecessary();
                // Slot 0 is fetched on each read, not cached. If code sharing the same array
                // replaces that element, the next read of Result returns the replacement.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetRoomsToAddToFavoriteBinCompletedEventHandler(object sender, OutlookGetRoomsToAddToFavoriteBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetRoomsToAddToFavoriteBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Single-slot holder; the Bin form expects slot 0 to be a byte array.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Nothing in this constructor validates its inputs. A mismatch between the slot contents
        /// and the byte[] result type only surfaces later, inside Result.
        /// </summary>
        internal OutlookGetRoomsToAddToFavoriteBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Error is wrapped in a TargetInvocationException, not rethrown as is. A catch
                // around Result therefore reads the original failure from InnerException.
                this.RaiseExceptionIfNecessary();
                // Byte array cast. Any other array type, such as an int[] or sbyte[] in slot 0,
                // throws InvalidCastException, and null passes through as null.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetRoomsToAddToFavoriteJsonCompletedEventHandler(object sender, OutlookGetRoomsToAddToFavoriteJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetRoomsToAddToFavoriteJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Same layout as the other two forms of this operation, with the result stored as a
        /// string.
        /// </summary>
        private object[] results;
        
        internal OutlookGetRoomsToAddToFavoriteJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            // Stores the reference only; a later change to an element of the caller's array is
            // visible through Result, because no copy is made.
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // When both Cancelled and Error are set, the cancel check wins and
                // InvalidOperationException is thrown, so the Error is reachable only through the
                // Error property.
                this.RaiseExceptionIfNecessary();
                // A non-string in slot 0, such as a boxed number, throws InvalidCastException
                // here. It is not converted with ToString.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookSaveFavoritesCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetPriceOfResourcesCompletedEventHandler(object sender, OutlookGetPriceOfResourcesCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetPriceOfResourcesCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; this operation's only value is expected in element 0 as a boxed
        /// decimal.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Built the same way as the other typed arguments; the exception, cancel flag and state go
        /// to the base class untouched.
        /// </summary>
        internal OutlookGetPriceOfResourcesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public decimal Result {
            get {
                // The guard matters more for a value-type result: without it, the missing value on
                // a failed call would surface as an unboxing error instead of the call's own
                // exception.
                this.RaiseExceptionIfNecessary();
                // Unboxing cast, so slot 0 must hold a boxed decimal exactly. A boxed int 5 throws
                // InvalidCastException rather than becoming 5m, and a null slot throws
                // NullReferenceException, so a missing value never reads as zero.
                return ((decimal)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OulookSubscribeToNotificationsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetUsedInventoryQuantityCompletedEventHandler(object sender, GetUsedInventoryQuantityCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetUsedInventoryQuantityCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; element 0 is expected to be an array of
        /// UsedInventoryResponseModel.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Internal constructor; the array is accepted as is, and an array of the wrong element
        /// type is only detected when Result is read.
        /// </summary>
        internal GetUsedInventoryQuantityCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public UsedInventoryResponseModel[] Result {
            get {
                // Throws for a failed or cancelled call before the array is inspected, so a
                // handler never gets an array from a call that reported an error.
                this.RaiseExceptionIfNecessary();
                // Array cast; by array covariance, an array whose element type derives from
                // UsedInventoryResponseModel also passes. The stored array itself is returned, so
                // changes to its elements are shared. An empty array means no entries, and null
                // means nothing was stored.
                return ((UsedInventoryResponseModel[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetVersionCompletedEventHandler(object sender, GetVersionCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetVersionCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Single slot holding the call's string result.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Forwards exception, cancel flag and state to the base class and keeps results for the
        /// getter.
        /// </summary>
        internal GetVersionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // A handler can read e.Error without this throwing, and then read Result only when
                // Error is null and Cancelled is false.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0, or null if that slot is null. Any non-string value
                // throws InvalidCastException.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetAvailabilityCompletedEventHandler(object sender, GetAvailabilityCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetAvailabilityCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to contain an XmlNode or a subtype of it.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Takes the results array by reference; no clone of it or of the node inside is made.
        /// </summary>
        internal GetAvailabilityCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Xml.XmlNode Result {
            get {
                // Throws before the node is read, so a cancelled call cannot hand back a partially
                // built node through Result.
                this.RaiseExceptionIfNecessary();
                // XmlNode is a base class, so an XmlElement or XmlDocument in slot 0 passes this
                // cast and comes back typed as XmlNode; callers cast down if they need the
                // subtype. The node is returned itself, not cloned, so edits to it are shared.
                return ((System.Xml.XmlNode)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void CreateMeetingAndSendInvitationsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void SyncMeetingAndSendInvitationsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void SyncMeetingDatesAndSendInvitationsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void SyncMeetingAndSendInvitationsQCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void ExistsInExchangeCompletedEventHandler(object sender, ExistsInExchangeCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class ExistsInExchangeCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to be a boxed bool.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same construction as the other arguments; the boolean answer is not unboxed until Result
        /// is read.
        /// </summary>
        internal ExistsInExchangeCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public bool Result {
            get {
                // Puts the error check ahead of unboxing, so a failed call raises its own
                // exception instead of an unboxing failure.
                this.RaiseExceptionIfNecessary();
                // Unboxing to bool requires a boxed bool in slot 0, and a null slot throws
                // NullReferenceException instead of reading as false. A false result therefore
                // means the stored value really was false.
                return ((bool)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetSyncAttendeesCompletedEventHandler(object sender, GetSyncAttendeesCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetSyncAttendeesCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to contain an AttendeesByDate instance.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is kept by reference; its contents are not examined until Result is read.
        /// </summary>
        internal GetSyncAttendeesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public AttendeesByDate Result {
            get {
                // A cancelled or failed call throws here, so a handler receives an AttendeesByDate
                // only from a call that completed without error.
                this.RaiseExceptionIfNecessary();
                // Reference cast to AttendeesByDate: null passes as null, and any other type
                // throws InvalidCastException.
                return ((AttendeesByDate)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetSyncAttendeesWithExceptionsCompletedEventHandler(object sender, GetSyncAttendeesWithExceptionsCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetSyncAttendeesWithExceptionsCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Same single-slot layout; for this operation the result type is SyncAttendees.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// userState is handed back through UserState, unchanged, to the handler of this
        /// operation's completion.
        /// </summary>
        internal GetSyncAttendeesWithExceptionsCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public SyncAttendees Result {
            get {
                // Throws TargetInvocationException carrying Error as its InnerException when the
                // call failed.
                this.RaiseExceptionIfNecessary();
                // Cast to SyncAttendees. The instance in the array is returned directly, so every
                // handler sees the same object.
                return ((SyncAttendees)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void LookupAttendeeCompletedEventHandler(object sender, LookupAttendeeCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class LookupAttendeeCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Single-slot holder; this operation's result is a DataTable, not a DataSet.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Internal construction; the arguments are passed to the base class and the array is kept
        /// as given.
        /// </summary>
        internal LookupAttendeeCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataTable Result {
            get {
                // Prevents a DataTable from being read after a cancelled call, even if one was
                // stored.
                this.RaiseExceptionIfNecessary();
                // A DataSet in slot 0 would not pass this cast; only a DataTable, or a subclass of
                // it, or null does.
                return ((System.Data.DataTable)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void LookupAttendeeModelCompletedEventHandler(object sender, LookupAttendeeModelCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class LookupAttendeeModelCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to be an AttendeeModel array.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Takes the array by reference, with no length or type check.
        /// </summary>
        internal LookupAttendeeModelCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public AttendeeModel[] Result {
            get {
                // Same guard as the other typed arguments: cancellation throws
                // InvalidOperationException, and an error throws TargetInvocationException.
                this.RaiseExceptionIfNecessary();
                // Array cast, with covariance allowing arrays of types derived from AttendeeModel.
                // Zero elements is a valid result, distinct from a null slot.
                return ((AttendeeModel[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void ExplodeDistributionListCompletedEventHandler(object sender, ExplodeDistributionListCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class ExplodeDistributionListCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to contain a DataTable.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Forwarding constructor; it does no work beyond storing the array and passing the rest to
        /// the base class.
        /// </summary>
        internal ExplodeDistributionListCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataTable Result {
            get {
                // Guard first, so a handler that skips checking Error still gets an exception
                // rather than a stale table.
                this.RaiseExceptionIfNecessary();
                // Returns the DataTable in slot 0. It is the same instance for every reader, so
                // rows a handler adds or removes are visible to other handlers.
                return ((System.Data.DataTable)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetCalendarItemCompletedEventHandler(object sender, GetCalendarItemCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetCalendarItemCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array for this operation's DataSet result.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The base constructor records the completion state, and this class adds only the results
        /// array.
        /// </summary>
        internal GetCalendarItemCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Called on each Result read, so even a read made much later still reflects the
                // call's error or cancel state.
                this.RaiseExceptionIfNecessary();
                // DataSet cast; null passes through, and any other object throws
                // InvalidCastException.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetIdsFromEntryIdCompletedEventHandler(object sender, GetIdsFromEntryIdCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetIdsFromEntryIdCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Single slot holding a string result.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Keeps the array reference; its first element is the only one Result ever reads.
        /// </summary>
        internal GetIdsFromEntryIdCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // When the call failed, this throws before the string is read.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0 as is. An empty string and null are different
                // results here.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetReservationUdfAnswersCompletedEventHandler(object sender, GetReservationUdfAnswersCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetReservationUdfAnswersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of a three-way set whose Json and Bin forms differ only in Result's type.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same constructor shape as every typed argument class here: results, exception, cancel
        /// flag, state.
        /// </summary>
        internal GetReservationUdfAnswersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Guarding before casting keeps the order error, then cancel, then value
                // consistent with the other forms of this operation.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet from slot 0, the same instance for every read.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetReservationUdfAnswersJsonCompletedEventHandler(object sender, GetReservationUdfAnswersJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetReservationUdfAnswersJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation; slot 0 is expected to hold a string.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is not copied, so the caller and these arguments share it.
        /// </summary>
        internal GetReservationUdfAnswersJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // A cancelled call throws InvalidOperationException here whatever the array holds.
                this.RaiseExceptionIfNecessary();
                // String cast; a DataSet placed in slot 0 by mistake would throw
                // InvalidCastException, because nothing converts it to text.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetReservationUdfAnswersBinCompletedEventHandler(object sender, GetReservationUdfAnswersBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetReservationUdfAnswersBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Construction succeeds even when results is null. Reading Result then throws
        /// NullReferenceException, unless the call had an error or was cancelled, in which case the
        /// guard throws first.
        /// </summary>
        internal GetReservationUdfAnswersBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws first for a failed or cancelled call.
                this.RaiseExceptionIfNecessary();
                // Returns the stored byte array without copying it. Its length is whatever the
                // stored array has, and no minimum is enforced.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetServiceOrderUdfAnswersCompletedEventHandler(object sender, GetServiceOrderUdfAnswersCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetServiceOrderUdfAnswersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of another plain, Json and Bin set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores the array and hands the completion state to the base class.
        /// </summary>
        internal GetServiceOrderUdfAnswersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Throws on error or cancellation before the DataSet is read.
                this.RaiseExceptionIfNecessary();
                // The same DataSet object is returned on every read, so changes made through one
                // reference are visible through all of them.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetServiceOrderUdfAnswersJsonCompletedEventHandler(object sender, GetServiceOrderUdfAnswersJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetServiceOrderUdfAnswersJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Internal constructor; callers outside the assembly cannot create these arguments.
        /// </summary>
        internal GetServiceOrderUdfAnswersJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws TargetInvocationException for an error; the original exception is its
                // InnerException.
                this.RaiseExceptionIfNecessary();
                // Returns the string from slot 0; null passes through as null.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetServiceOrderUdfAnswersBinCompletedEventHandler(object sender, GetServiceOrderUdfAnswersBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetServiceOrderUdfAnswersBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is stored by reference and read lazily by Result.
        /// </summary>
        internal GetServiceOrderUdfAnswersBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Checks the cancel and error state before indexing the array.
                this.RaiseExceptionIfNecessary();
                // Byte array cast; the array is shared, not copied.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void SaveReservationUdfAnswersCompletedEventHandler(object sender, SaveReservationUdfAnswersCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class SaveReservationUdfAnswersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to be a boxed int.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same construction as the other typed arguments; the integer stays boxed in the array
        /// until Result unboxes it.
        /// </summary>
        internal SaveReservationUdfAnswersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public int Result {
            get {
                // Throws before unboxing, so a failed call never shows up as an unboxing error.
                this.RaiseExceptionIfNecessary();
                // Unboxing to int requires a boxed Int32. A boxed long 7L or short 7 throws
                // InvalidCastException, and a null slot throws NullReferenceException, so there is
                // no default of 0.
                return ((int)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void SaveServiceOrderUdfAnswersCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetCalendarItemModelCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void CancelCalendarItemCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void UpdateCalendarItemCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void UpdateAttendeesCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetInviteStatusCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void ValidateLicenseCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void ValidateUserCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void ValidateUserJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void ValidateUserBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void ValidateWebUserCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void ValidateWebUserIsDelegateCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetErsMailboxesCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetFiltersForTemplateCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetFiltersForTemplateBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetFiltersForTemplateJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void GetAvailabilityForFiltersCompletedEventHandler(object sender, GetAvailabilityForFiltersCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetAvailabilityForFiltersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the availability-for-filters set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the rest to the base class.
        /// </summary>
        internal GetAvailabilityForFiltersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Throws on cancellation or error, so availability data is only ever returned from
                // a successful call.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet in slot 0. An empty DataSet with no tables is still a
                // non-null result.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetAvailabilityForFiltersBinCompletedEventHandler(object sender, GetAvailabilityForFiltersBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetAvailabilityForFiltersBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Takes the array as given, without inspecting it.
        /// </summary>
        internal GetAvailabilityForFiltersBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Error check before the bytes are read.
                this.RaiseExceptionIfNecessary();
                // Returns the stored bytes without a copy; a handler that changes them affects
                // every other reader.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void GetAvailabilityForFiltersJsonCompletedEventHandler(object sender, GetAvailabilityForFiltersJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetAvailabilityForFiltersJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor shape as the DataSet and byte-array forms.
        /// </summary>
        internal GetAvailabilityForFiltersJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws if the call was cancelled or failed.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0, without parsing or validating it.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void AddReservationFromOutlookCompletedEventHandler(object sender, AddReservationFromOutlookCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class AddReservationFromOutlookCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the add-reservation set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Keeps the array and passes the exception, cancel flag and state to the base class.
        /// </summary>
        internal AddReservationFromOutlookCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // A failed call throws here, so a DataSet read from Result always comes from a
                // call without an error.
                this.RaiseExceptionIfNecessary();
                // DataSet cast from slot 0; a null slot yields null.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void AddReservationFromOutlookBinCompletedEventHandler(object sender, AddReservationFromOutlookBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class AddReservationFromOutlookBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// No copy of the array is taken; element 0 is read later by Result.
        /// </summary>
        internal AddReservationFromOutlookBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Guard before the read, as in every typed argument class here.
                this.RaiseExceptionIfNecessary();
                // Byte array cast; a null slot yields null, and a wrong type throws
                // InvalidCastException.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void AddReservationFromOutlookJsonCompletedEventHandler(object sender, AddReservationFromOutlookJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class AddReservationFromOutlookJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same constructor as the other forms; only the Result type differs.
        /// </summary>
        internal AddReservationFromOutlookJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws for a cancelled or failed call.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0 unchanged.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetReleatedRoomsAndAvailabilityCompletedEventHandler(object sender, OutlookGetReleatedRoomsAndAvailabilityCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetReleatedRoomsAndAvailabilityCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the related-rooms-and-availability set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Forwards completion state to the base class and stores results.
        /// </summary>
        internal OutlookGetReleatedRoomsAndAvailabilityCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Calling Result in a handler without checking Error first can throw
                // TargetInvocationException from here.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet from slot 0 without copying it.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventHandler(object sender, OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is referenced, not copied.
        /// </summary>
        internal OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws on error or cancellation before reading slot 0.
                this.RaiseExceptionIfNecessary();
                // Returns the byte array stored in slot 0.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventHandler(object sender, OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Internal; only this assembly creates these arguments.
        /// </summary>
        internal OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Cancellation takes priority over an error in what this throws.
                this.RaiseExceptionIfNecessary();
                // String cast from slot 0; null stays null.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventHandler(object sender, OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the web-user variant of the related-rooms set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same constructor shape; the array is kept for Result.
        /// </summary>
        internal OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Throws for a failed or cancelled call before any cast.
                this.RaiseExceptionIfNecessary();
                // DataSet from slot 0, shared by all readers.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventHandler(object sender, OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the web-user variant.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The results array is stored as given.
        /// </summary>
        internal OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Raises the stored error or a cancel exception, if there is one.
                this.RaiseExceptionIfNecessary();
                // Returns the byte array in slot 0 without a copy.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventHandler(object sender, OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the web-user variant.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Base-class state is set by the call to base.
        /// </summary>
        internal OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Guard before reading the string.
                this.RaiseExceptionIfNecessary();
                // Returns slot 0 as a string; any non-string throws InvalidCastException.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookValidateBillingReferenceAndPONumberCompletedEventHandler(object sender, OutlookValidateBillingReferenceAndPONumberCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookValidateBillingReferenceAndPONumberCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the billing-reference and PO-number validation set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results; the base class holds Error, Cancelled and UserState.
        /// </summary>
        internal OutlookValidateBillingReferenceAndPONumberCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // A cancelled validation throws here instead of returning a result.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet in slot 0; the cast itself validates nothing about its
                // contents.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookValidateBillingReferenceAndPONumberBinCompletedEventHandler(object sender, OutlookValidateBillingReferenceAndPONumberBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookValidateBillingReferenceAndPONumberBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same validation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is kept by reference.
        /// </summary>
        internal OutlookValidateBillingReferenceAndPONumberBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Error and cancel check before the read.
                this.RaiseExceptionIfNecessary();
                // Returns the stored bytes without copying them.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookValidateBillingReferenceAndPONumberJsonCompletedEventHandler(object sender, OutlookValidateBillingReferenceAndPONumberJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookValidateBillingReferenceAndPONumberJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same validation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor as its two sibling forms.
        /// </summary>
        internal OutlookValidateBillingReferenceAndPONumberJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws when the call failed or was cancelled.
                this.RaiseExceptionIfNecessary();
                // Returns the string from slot 0.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookCancelAllBookingsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetGroupsAvailableForUserCompletedEventHandler(object sender, OutlookGetGroupsAvailableForUserCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetGroupsAvailableForUserCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the groups-available set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores the array and forwards the rest.
        /// </summary>
        internal OutlookGetGroupsAvailableForUserCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Guard before the DataSet is read.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet; null if slot 0 is null.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetGroupsAvailableForUserBinCompletedEventHandler(object sender, OutlookGetGroupsAvailableForUserBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetGroupsAvailableForUserBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is not copied.
        /// </summary>
        internal OutlookGetGroupsAvailableForUserBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws on error or cancellation.
                this.RaiseExceptionIfNecessary();
                // Byte array from slot 0, shared by all readers.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetGroupsAvailableForUserJsonCompletedEventHandler(object sender, OutlookGetGroupsAvailableForUserJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetGroupsAvailableForUserJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same constructor shape as the sibling forms.
        /// </summary>
        internal OutlookGetGroupsAvailableForUserJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws before the string is read when the call did not succeed.
                this.RaiseExceptionIfNecessary();
                // String cast; null passes through.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookAddGroupToWebUserCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookRemoveGroupFromWebUserCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookUpdateERSServiceOrdersCompletedEventHandler(object sender, OutlookUpdateERSServiceOrdersCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateERSServiceOrdersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to be a boxed int.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Completion state goes to the base class, and the integer stays boxed until read.
        /// </summary>
        internal OutlookUpdateERSServiceOrdersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public int Result {
            get {
                // Throws first, so a failed update is reported as its own error, not as a bad
                // unboxing.
                this.RaiseExceptionIfNecessary();
                // Unboxing to int requires exactly a boxed Int32; null or a boxed long throws
                // instead of reading as 0.
                return ((int)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookEditConferenceDetailsCompletedEventHandler(object sender, OutlookEditConferenceDetailsCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookEditConferenceDetailsCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to be a boxed bool.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same construction as the other typed arguments.
        /// </summary>
        internal OutlookEditConferenceDetailsCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public bool Result {
            get {
                // Throws before unboxing when the call failed or was cancelled.
                this.RaiseExceptionIfNecessary();
                // Unboxes a bool; a null slot throws NullReferenceException, so a false result
                // came from a stored false.
                return ((bool)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookEditBookingLoadDataCompletedEventHandler(object sender, OutlookEditBookingLoadDataCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookEditBookingLoadDataCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the edit-booking load set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the completion state.
        /// </summary>
        internal OutlookEditBookingLoadDataCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Guard before the DataSet is read.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet from slot 0, shared across reads.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookEditBookingLoadDataBinCompletedEventHandler(object sender, OutlookEditBookingLoadDataBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookEditBookingLoadDataBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is stored by reference.
        /// </summary>
        internal OutlookEditBookingLoadDataBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws on error or cancellation.
                this.RaiseExceptionIfNecessary();
                // Returns the byte array without copying it.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookEditBookingLoadDataJsonCompletedEventHandler(object sender, OutlookEditBookingLoadDataJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookEditBookingLoadDataJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor shape.
        /// </summary>
        internal OutlookEditBookingLoadDataJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Guard before the string is read.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetAvailabilityForLocationAndTimeCompletedEventHandler(object sender, OutlookGetAvailabilityForLocationAndTimeCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetAvailabilityForLocationAndTimeCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the location-and-time availability set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores the array; the base class keeps the error, cancel flag and state.
        /// </summary>
        internal OutlookGetAvailabilityForLocationAndTimeCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Throws for a failed or cancelled call.
                this.RaiseExceptionIfNecessary();
                // DataSet cast from slot 0.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetAvailabilityForLocationAndTimeBinCompletedEventHandler(object sender, OutlookGetAvailabilityForLocationAndTimeBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetAvailabilityForLocationAndTimeBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is not copied.
        /// </summary>
        internal OutlookGetAvailabilityForLocationAndTimeBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Error and cancel check before the read.
                this.RaiseExceptionIfNecessary();
                // Returns the stored bytes as they are.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventHandler(object sender, OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same constructor as the sibling forms.
        /// </summary>
        internal OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws before the read when the call did not succeed.
                this.RaiseExceptionIfNecessary();
                // String from slot 0; null stays null.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookUpdateBookingsCompletedEventHandler(object sender, OutlookUpdateBookingsCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateBookingsCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the update-bookings set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the rest to the base class.
        /// </summary>
        internal OutlookUpdateBookingsCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // A failed update throws here rather than returning a DataSet.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet in slot 0.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookUpdateBookingsBinCompletedEventHandler(object sender, OutlookUpdateBookingsBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateBookingsBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Array kept by reference.
        /// </summary>
        internal OutlookUpdateBookingsBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Guard before the read.
                this.RaiseExceptionIfNecessary();
                // Returns the stored bytes without copying them.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookUpdateBookingsJsonCompletedEventHandler(object sender, OutlookUpdateBookingsJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateBookingsJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor shape.
        /// </summary>
        internal OutlookUpdateBookingsJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws on error or cancellation.
                this.RaiseExceptionIfNecessary();
                // Returns the string from slot 0.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookCancelBookingsForTimesCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookUpdateBookingRoomCompletedEventHandler(object sender, OutlookUpdateBookingRoomCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateBookingRoomCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; slot 0 is expected to be a boxed bool.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same construction as the other typed arguments.
        /// </summary>
        internal OutlookUpdateBookingRoomCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public bool Result {
            get {
                // Throws first, so a failed call does not turn into an unboxing exception.
                this.RaiseExceptionIfNecessary();
                // Unboxes a bool; a boxed int 1 or 0 throws InvalidCastException instead of
                // mapping to true or false.
                return ((bool)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookRecurringModificaitonFromCalendarViewCompletedEventHandler(object sender, OutlookRecurringModificaitonFromCalendarViewCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookRecurringModificaitonFromCalendarViewCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the recurring-modification set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the completion state.
        /// </summary>
        internal OutlookRecurringModificaitonFromCalendarViewCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Guard before the read.
                this.RaiseExceptionIfNecessary();
                // DataSet from slot 0, shared across readers.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookRecurringModificaitonFromCalendarViewBinCompletedEventHandler(object sender, OutlookRecurringModificaitonFromCalendarViewBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookRecurringModificaitonFromCalendarViewBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Array stored as given.
        /// </summary>
        internal OutlookRecurringModificaitonFromCalendarViewBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws on error or cancellation.
                this.RaiseExceptionIfNecessary();
                // Byte array from slot 0, not copied.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventHandler(object sender, OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor shape.
        /// </summary>
        internal OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Guard before the string is read.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetUpdateConflictsBinCompletedEventHandler(object sender, OutlookGetUpdateConflictsBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetUpdateConflictsBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the results array; this operation has only a byte-array form, and slot 0 holds the
        /// bytes.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the rest to the base class.
        /// </summary>
        internal OutlookGetUpdateConflictsBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws for a failed or cancelled call before the bytes are read.
                this.RaiseExceptionIfNecessary();
                // Returns the stored byte array itself; a zero-length array and null are different
                // results.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetBookDataCompletedEventHandler(object sender, OutlookGetBookDataCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetBookDataCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the book-data set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same construction as the other typed arguments.
        /// </summary>
        internal OutlookGetBookDataCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Guard before the read.
                this.RaiseExceptionIfNecessary();
                // DataSet from slot 0.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetBookDataBinCompletedEventHandler(object sender, OutlookGetBookDataBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetBookDataBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Array kept by reference.
        /// </summary>
        internal OutlookGetBookDataBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws on error or cancellation.
                this.RaiseExceptionIfNecessary();
                // Returns the bytes without copying them.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetBookDataJsonCompletedEventHandler(object sender, OutlookGetBookDataJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetBookDataJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor shape.
        /// </summary>
        internal OutlookGetBookDataJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Guard before the string is read.
                this.RaiseExceptionIfNecessary();
                // String from slot 0; null stays null.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetFiltersForFacilitiesCompletedEventHandler(object sender, OutlookGetFiltersForFacilitiesCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetFiltersForFacilitiesCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the facilities-filter set, whose other forms follow in the order Json,
        /// then Bin.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the completion state.
        /// </summary>
        internal OutlookGetFiltersForFacilitiesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Throws on error or cancellation before the DataSet is read.
                this.RaiseExceptionIfNecessary();
                // DataSet from slot 0, shared by every reader.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetFiltersForFacilitiesJsonCompletedEventHandler(object sender, OutlookGetFiltersForFacilitiesJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetFiltersForFacilitiesJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same constructor as the sibling forms.
        /// </summary>
        internal OutlookGetFiltersForFacilitiesJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Guard before the read.
                this.RaiseExceptionIfNecessary();
                // Returns the string from slot 0.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetFiltersForFacilitiesBinCompletedEventHandler(object sender, OutlookGetFiltersForFacilitiesBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetFiltersForFacilitiesBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Array stored by reference.
        /// </summary>
        internal OutlookGetFiltersForFacilitiesBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws for a failed or cancelled call.
                this.RaiseExceptionIfNecessary();
                // Returns the stored byte array without copying it.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetRoomDetailsCompletedEventHandler(object sender, OutlookGetRoomDetailsCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetRoomDetailsCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the room-details set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results; the base class keeps the error, cancel flag and state.
        /// </summary>
        internal OutlookGetRoomDetailsCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Guard before the DataSet is read.
                this.RaiseExceptionIfNecessary();
                // Returns the DataSet from slot 0.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetRoomDetailsBinCompletedEventHandler(object sender, OutlookGetRoomDetailsBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetRoomDetailsBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Array kept as given.
        /// </summary>
        internal OutlookGetRoomDetailsBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws on error or cancellation.
                this.RaiseExceptionIfNecessary();
                // Returns the byte array, not a copy.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetRoomDetailsJsonCompletedEventHandler(object sender, OutlookGetRoomDetailsJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetRoomDetailsJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor shape.
        /// </summary>
        internal OutlookGetRoomDetailsJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Guard before the read.
                this.RaiseExceptionIfNecessary();
                // String from slot 0.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookUpdateRecurringMasterCompletedEventHandler(object sender, OutlookUpdateRecurringMasterCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateRecurringMasterCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the recurring-master update set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the completion state.
        /// </summary>
        internal OutlookUpdateRecurringMasterCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // A failed or cancelled update throws here.
                this.RaiseExceptionIfNecessary();
                // DataSet from slot 0, shared across reads.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookUpdateRecurringMasterBinCompletedEventHandler(object sender, OutlookUpdateRecurringMasterBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateRecurringMasterBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Array kept by reference.
        /// </summary>
        internal OutlookUpdateRecurringMasterBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Guard before the read.
                this.RaiseExceptionIfNecessary();
                // Returns the stored bytes without copying them.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookUpdateRecurringMasterJsonCompletedEventHandler(object sender, OutlookUpdateRecurringMasterJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookUpdateRecurringMasterJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same constructor shape as the sibling forms.
        /// </summary>
        internal OutlookUpdateRecurringMasterJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // Throws on error or cancellation.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetTemplateParametersCompletedEventHandler(object sender, OutlookGetTemplateParametersCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetTemplateParametersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// DataSet form of the template-parameters set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Stores results and forwards the rest to the base class.
        /// </summary>
        internal OutlookGetTemplateParametersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public System.Data.DataSet Result {
            get {
                // Guard before the DataSet is read.
                this.RaiseExceptionIfNecessary();
                // DataSet from slot 0; null passes through.
                return ((System.Data.DataSet)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetTemplateParametersBinCompletedEventHandler(object sender, OutlookGetTemplateParametersBinCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetTemplateParametersBinCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// Byte-array form of the same operation.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// The array is not copied.
        /// </summary>
        internal OutlookGetTemplateParametersBinCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public byte[] Result {
            get {
                // Throws for a failed or cancelled call.
                this.RaiseExceptionIfNecessary();
                // Returns the byte array stored in slot 0.
                return ((byte[])(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetTemplateParametersJsonCompletedEventHandler(object sender, OutlookGetTemplateParametersJsonCompletedEventArgs e);
    
    /// <remarks/>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class OutlookGetTemplateParametersJsonCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        /// <summary>
        /// String form of the same operation, the last typed arguments class here.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Same internal constructor as every other typed arguments class here: results, exception,
        /// cancel flag, state.
        /// </summary>
        internal OutlookGetTemplateParametersJsonCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public string Result {
            get {
                // The same guard as in every Result getter: cancellation throws
                // InvalidOperationException, and an error throws TargetInvocationException.
                this.RaiseExceptionIfNecessary();
                // Returns the string in slot 0; a non-string throws InvalidCastException, and null
                // stays null.
                return ((string)(this.results[0]));
            }
        }
    }
    
    /// <remarks/>
    public delegate void OutlookGetAddintionalInfoForTemplateCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAddintionalInfoForTemplateBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAddintionalInfoForTemplateJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAddintionalInfoForTemplateAndUserCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAddintionalInfoForTemplateAndUserBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAddintionalInfoForTemplateAndUserJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookEditBookingRecurrenceExcpetionDataCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookEditBookingRecurrenceExcpetionDataBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookEditBookingRecurrenceExcpetionDataJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAvailableServicesForRoomCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAvailableServicesForRoomBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetAvailableServicesForRoomJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetItemsForCategoryCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetItemsForCategoryBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetItemsForCategoryJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookCanEditReservationUdfsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookEditDependentUDFsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookEditDependentUDFsBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookEditDependentUDFsJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookUDFDefinitionEditItemsCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookUDFDefinitionEditItemsBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookUDFDefinitionEditItemsJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookApplyBuildingCategoryRestrictionCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookApplyBuildingCategoryRestrictionBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookApplyBuildingCategoryRestrictionJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookBillingReferenceSearchCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookBillingReferenceSearchBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookBillingReferenceSearchJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookPONumberSearchCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookPONumberSearchBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookPONumberSearchJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetBookingTipCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetBookingTipBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetBookingTipJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetWebUserFavoritesCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetWebUserFavoritesBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetWebUserFavoritesJsonCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    public delegate void OutlookGetWebUserFavoriteViewBinCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
}
