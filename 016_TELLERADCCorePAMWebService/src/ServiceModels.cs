/*
 * Declares the plain data holders that the Service proxy's messages are read into and written from
 * by XML serialization, each a private field behind a public get/set property with no logic of its
 * own. SyncAttendees is the composite type: a master array of attendee strings plus an array of
 * AttendeesByDate, and each AttendeesByDate ties one start time to its own attendee strings.
 * AttendeeModel is a flat record of string fields describing one entry. The two inventory item
 * types declare no members, so they hold no data. No type validates, copies or defaults its
 * values, so whatever the serializer or a caller sets is exactly what the next reader sees.
 */
namespace TELLERA.DC.Core.PAMWebService {

    // Types of the Service proxy's messages. The shapes of AttendeesByDate, AttendeeModel and
    // SyncAttendees follow the proxy of the same service in TELLERA.Reservations (PAMWebService).

    /// <summary>
    /// Attendees of one occurrence, by its start time.
    /// </summary>
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.obbevo.com/")]
    public partial class AttendeesByDate {
        
        /// <summary>
        /// Unset, this holds DateTime.MinValue, the struct's default, and that value is what gets
        /// serialized, because a missing start time cannot be null here.
        /// </summary>
        private System.DateTime gmtStartField;
        
        /// <summary>
        /// Stays null until set, and null, empty or duplicate entries are all kept as given,
        /// because nothing in this type checks them.
        /// </summary>
        private string[] attendeesField;
        
        /// <remarks/>
        public System.DateTime GmtStart {
            get {
                return this.gmtStartField;
            }
            set {
                // The value is stored as given, with no conversion to UTC and no check of its
                // Kind, so the GMT in the property name holds only if whoever sets it makes it so.
                this.gmtStartField = value;
            }
        }
        
        /// <remarks/>
        public string[] Attendees {
            get {
                // Returns the stored array reference itself, so changing its elements also changes
                // this object's contents.
                return this.attendeesField;
            }
            set {
                this.attendeesField = value;
            }
        }
    }

    /// <summary>
    /// One attendee found by LookupAttendeeModel.
    /// </summary>
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.obbevo.com/")]
    public partial class AttendeeModel {
        
        /// <summary>
        /// Every field of this record is a string that stays null until set, and nothing ties Name,
        /// DisplayName, GivenName and SurName together, so they can disagree.
        /// </summary>
        private string nameField;
        
        private string emailField;
        
        private string assistantNameField;
        
        private string companyNameField;
        
        private string departmentField;
        
        private string displayNameField;
        
        private string givenNameField;
        
        private string jobTitleField;
        
        private string managerField;
        
        private string nicknameField;
        
        private string officeLocationField;
        
        private string surNameField;
        
        /// <summary>
        /// Held as text rather than as a bool, so no parsing happens here, and a caller that needs
        /// a flag must interpret the string itself.
        /// </summary>
        private string isDistributionListField;
        
        /// <remarks/>
        public string Name {
            get {
                return this.nameField;
            }
            set {
                this.nameField = value;
            }
        }
        
        /// <remarks/>
        public string Email {
            get {
                return this.emailField;
            }
            set {
                this.emailField = value;
            }
        }
        
        /// <remarks/>
        public string AssistantName {
            get {
                return this.assistantNameField;
            }
            set {
                this.assistantNameField = value;
            }
        }
        
        /// <remarks/>
        public string CompanyName {
            get {
                return this.companyNameField;
            }
            set {
                this.companyNameField = value;
            }
        }
        
        /// <remarks/>
        public string Department {
            get {
                return this.departmentField;
            }
            set {
                this.departmentField = value;
            }
        }
        
        /// <remarks/>
        public string DisplayName {
            get {
                return this.displayNameField;
            }
            set {
                this.displayNameField = value;
            }
        }
        
        /// <remarks/>
        public string GivenName {
            get {
                return this.givenNameField;
            }
            set {
                this.givenNameField = value;
            }
        }
        
        /// <remarks/>
        public string JobTitle {
            get {
                return this.jobTitleField;
            }
            set {
                this.jobTitleField = value;
            }
        }
        
        /// <remarks/>
        public string Manager {
            get {
                return this.managerField;
            }
            set {
                this.managerField = value;
            }
        }
        
        /// <remarks/>
        public string Nickname {
            get {
                return this.nicknameField;
            }
            set {
                this.nicknameField = value;
            }
        }
        
        /// <remarks/>
        public string OfficeLocation {
            get {
                return this.officeLocationField;
            }
            set {
                this.officeLocationField = value;
            }
        }
        
        /// <remarks/>
        public string SurName {
            get {
                return this.surNameField;
            }
            set {
                this.surNameField = value;
            }
        }
        
        /// <remarks/>
        public string IsDistributionList {
            get {
                return this.isDistributionListField;
            }
            set {
                this.isDistributionListField = value;
            }
        }
    }

    /// <summary>
    /// Master attendee list with the attendees of each changed occurrence.
    /// </summary>
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.obbevo.com/")]
    public partial class SyncAttendees {
        
        /// <summary>
        /// Independent of Exceptions: nothing here keeps the two arrays consistent or requires an
        /// exception's attendees to appear in this list.
        /// </summary>
        private string[] masterAttendeesField;
        
        /// <summary>
        /// Each element carries its own start time and attendee array, and neither order nor
        /// uniqueness of start times is enforced, so two entries with the same GmtStart are both
        /// kept.
        /// </summary>
        private AttendeesByDate[] exceptionsField;
        
        /// <remarks/>
        public string[] MasterAttendees {
            get {
                return this.masterAttendeesField;
            }
            set {
                this.masterAttendeesField = value;
            }
        }
        
        /// <remarks/>
        public AttendeesByDate[] Exceptions {
            get {
                return this.exceptionsField;
            }
            set {
                // Assigns the array reference without copying it, so later edits to the caller's
                // array show through this property.
                this.exceptionsField = value;
            }
        }
    }

    /// <summary>
    /// One item of a GetUsedInventoryQuantity request. No caller reads or sets a member, so none is declared.
    /// </summary>
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.vendor.example/")]
    public partial class UsedInventoryRequestModel {
    }

    /// <summary>
    /// One item of a GetUsedInventoryQuantity reply. No caller reads a member, so none is declared.
    /// </summary>
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.vendor.example/")]
    public partial class UsedInventoryResponseModel {
    }

}
