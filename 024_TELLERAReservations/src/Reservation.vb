' Holds one reservation record in memory and moves it to and from the database through stored
' procedures. Load fills a private structure and a few separate fields from one row of a view
' call, keeps that call's schema in Columns, and may then read the reservation's room list. The
' public properties read and write that same state. Save validates unless told to skip, sends the
' state back as a change carrying the current ChangeCounter, and throws when the procedure reports
' no update. Validated walks the Columns schema that Load stores, so the checks it runs follow the
' columns Load last read. Delete removes a reservation by the ID it is given, after form-error and
' confirmation checks.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports System.Data.SqlClient

''' <summary>
''' Members such as ID, Columns, ChangeCounter, StoredProcedure, Invalid and the audit fields are
''' used here without qualification but are not declared in this class.
''' </summary>
Public Class Reservation : Inherits TELLERAObject

    ''' <summary>
    ''' Backing store for most public properties; Load fills it from one row and Save sends most of
    ''' it as parameters. GroupName, GroupPhone, GroupFax, GroupEmailAddress, GroupContactRequired,
    ''' BillToGroupName, BillToGroupContactRequired, WebUser, PAMID, GroupStatusID, Course and
    ''' ReservationDiscount are filled by Load but never sent by Save, so changes to them only live
    ''' in memory.
    ''' </summary>
    Private Structure stcReservation
        Dim EventName As String
        Dim GroupID As Integer
        Dim GroupName As String
        Dim GroupPhone As String
        Dim GroupFax As String
        Dim GroupEmailAddress As String
        ''' <summary>
        ''' Filled from the DefineContacts column, not from a column of the same name; it has no
        ''' setter, so only Load changes it.
        ''' </summary>
        Dim GroupContactRequired As Boolean
        Dim ContactID As Integer
        Dim TempContact As String
        Dim StatusID As Integer
        Dim AltContactID As Integer
        Dim AltTempContact As String
        Dim Phone As String
        Dim Fax As String
        Dim EmailAddress As String
        Dim EventTypeID As Integer
        Dim EventCoordID As Integer
        Dim CalendarStyleID As Integer
        Dim RatePlanID As Integer
        Dim PayTypeID As Integer
        Dim BillingReference As String
        Dim PONumber As String
        Dim SalesRepID As Integer
        Dim BillToGroupID As Integer
        Dim BillToGroupName As String
        ''' <summary>
        ''' Filled from the BillToGroupDefineContacts column and, like GroupContactRequired, exposed
        ''' read-only.
        ''' </summary>
        Dim BillToGroupContactRequired As Boolean
        Dim BillToContactID As Integer
        Dim BillToTempContact As String
        Dim URL As String
        Dim AltPhone As String
        Dim AltFax As String
        Dim AltEmailAddress As String
        Dim VIPEvent As Boolean
        Dim ProximityCode As String
        Dim ReservationSourceID As Integer
        Dim SalesCategoryID As Integer
        Dim BillAtCompletion As Boolean
        Dim WebUser As String
        Dim WebUserID As Integer
        Dim PAMID As String
        Dim EstimatedCount As Integer
        Dim ActualCount As Integer
        ''' <summary>
        ''' Load converts the raw column value to the GroupStatus enum with CType, so an integer
        ''' outside the enum's members is stored as-is without error.
        ''' </summary>
        Dim GroupStatusID As GroupStatus
        Dim Course As Boolean
        Dim DiscountNotes As String
        Dim PhoneLabel As String
        Dim FaxLabel As String
        Dim AltPhoneLabel As String
        Dim AltFaxLabel As String
        Dim WebTemplateID As Integer
        ''' <summary>
        ''' Read with CDbl in Load and exposed read-only; Save sends no discount parameter, so this
        ''' value can't be changed through this class.
        ''' </summary>
        Dim ReservationDiscount As Double
    End Structure
    ''' <summary>
    ''' Because this is a field holding a structure value, the property setters can assign its
    ''' members in place; if it were turned into a property, each member assignment would act on a
    ''' copy and be lost.
    ''' </summary>
    Dim stcCurrentReservation As stcReservation
    ''' <summary>
    ''' Created fresh at the start of Load, Save and Delete and disposed and set to Nothing before
    ''' each of them returns normally, so no connection object is kept between calls.
    ''' </summary>
    Dim dac As DataAccessComponent
    ''' <summary>
    ''' Room IDs for the reservation. Load creates a new list only when the reservation has a web
    ''' user or is a video conference; otherwise the field keeps whatever the Rooms setter last gave
    ''' it, which is Nothing on a fresh object.
    ''' </summary>
    Dim gintRooms As List(Of Integer)

    Public Property EventName() As String
        Get
            EventName = stcCurrentReservation.EventName
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.EventName = Value
        End Set
    End Property
    Public Property GroupID() As Integer
        Get
            GroupID = stcCurrentReservation.GroupID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.GroupID = Value
        End Set
    End Property
    Public Property GroupName() As String
        Get
            GroupName = stcCurrentReservation.GroupName
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.GroupName = Value
        End Set
    End Property
    Public Property GroupPhone() As String
        Get
            GroupPhone = stcCurrentReservation.GroupPhone
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.GroupPhone = Value
        End Set
    End Property
    Public Property GroupFax() As String
        Get
            GroupFax = stcCurrentReservation.GroupFax
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.GroupFax = Value
        End Set
    End Property
    Public Property GroupEmailAddress() As String
        Get
            GroupEmailAddress = stcCurrentReservation.GroupEmailAddress
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.GroupEmailAddress = Value
        End Set
    End Property
    ''' <summary>
    ''' Read-only: only Load changes this value, so the UI can read whether the group needs defined
    ''' contacts but cannot alter it here.
    ''' </summary>
    Public ReadOnly Property GroupContactRequired() As Boolean
        Get
            GroupContactRequired = stcCurrentReservation.GroupContactRequired
        End Get
    End Property
    Public Property ContactID() As Integer
        Get
            ContactID = stcCurrentReservation.ContactID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.ContactID = Value
        End Set
    End Property
    Public Property TempContact() As String
        Get
            TempContact = stcCurrentReservation.TempContact
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.TempContact = Value
        End Set
    End Property
    Public Property StatusID() As Integer
        Get
            StatusID = stcCurrentReservation.StatusID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.StatusID = Value
        End Set
    End Property
    Public Property AltContactID() As Integer
        Get
            AltContactID = stcCurrentReservation.AltContactID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.AltContactID = Value
        End Set
    End Property
    Public Property AltTempContact() As String
        Get
            AltTempContact = stcCurrentReservation.AltTempContact
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.AltTempContact = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Phone = stcCurrentReservation.Phone
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.Phone = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Fax = stcCurrentReservation.Fax
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.Fax = Value
        End Set
    End Property
    Public Property EmailAddress() As String
        Get
            EmailAddress = stcCurrentReservation.EmailAddress
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.EmailAddress = Value
        End Set
    End Property
    Public Property EventTypeID() As Integer
        Get
            EventTypeID = stcCurrentReservation.EventTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.EventTypeID = Value
        End Set
    End Property
    Public Property EventCoordID() As Integer
        Get
            EventCoordID = stcCurrentReservation.EventCoordID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.EventCoordID = Value
        End Set
    End Property
    Public Property CalendarStyleID() As Integer
        Get
            CalendarStyleID = stcCurrentReservation.CalendarStyleID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.CalendarStyleID = Value
        End Set
    End Property
    Public Property RatePlanID() As Integer
        Get
            RatePlanID = stcCurrentReservation.RatePlanID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.RatePlanID = Value
        End Set
    End Property
    Public Property PayTypeID() As Integer
        Get
            PayTypeID = stcCurrentReservation.PayTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.PayTypeID = Value
        End Set
    End Property
    Public Property BillingReference() As String
        Get
            BillingReference = stcCurrentReservation.BillingReference
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.BillingReference = Value
        End Set
    End Property
    Public Property PONumber() As String
        Get
            PONumber = stcCurrentReservation.PONumber
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.PONumber = Value
        End Set
    End Property
    Public Property SalesRepID() As Integer
        Get
            SalesRepID = stcCurrentReservation.SalesRepID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.SalesRepID = Value
        End Set
    End Property
    Public Property BillToGroupID() As Integer
        Get
            BillToGroupID = stcCurrentReservation.BillToGroupID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.BillToGroupID = Value
        End Set
    End Property
    Public Property BillToGroupName() As String
        Get
            BillToGroupName = stcCurrentReservation.BillToGroupName
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.BillToGroupName = Value
        End Set
    End Property
    ''' <summary>
    ''' Read-only counterpart of GroupContactRequired for the bill-to group; Load is the only
    ''' writer.
    ''' </summary>
    Public ReadOnly Property BillToGroupContactRequired() As Boolean
        Get
            BillToGroupContactRequired = stcCurrentReservation.BillToGroupContactRequired
        End Get
    End Property
    Public Property BillToContactID() As Integer
        Get
            BillToContactID = stcCurrentReservation.BillToContactID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.BillToContactID = Value
        End Set
    End Property
    Public Property BillToTempContact() As String
        Get
            BillToTempContact = stcCurrentReservation.BillToTempContact
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.BillToTempContact = Value
        End Set
    End Property
    Public Property URL() As String
        Get
            URL = stcCurrentReservation.URL
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.URL = Value
        End Set
    End Property
    Public Property AltPhone() As String
        Get
            AltPhone = stcCurrentReservation.AltPhone
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.AltPhone = Value
        End Set
    End Property
    Public Property AltFax() As String
        Get
            AltFax = stcCurrentReservation.AltFax
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.AltFax = Value
        End Set
    End Property
    Public Property AltEmailAddress() As String
        Get
            AltEmailAddress = stcCurrentReservation.AltEmailAddress
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.AltEmailAddress = Value
        End Set
    End Property
    Public Property VIPEvent() As Boolean
        Get
            VIPEvent = stcCurrentReservation.VIPEvent
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentReservation.VIPEvent = Value
        End Set
    End Property
    Public Property ProximityCode() As String
        Get
            ProximityCode = stcCurrentReservation.ProximityCode
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.ProximityCode = Value
        End Set
    End Property
    Public Property ReservationSourceID() As Integer
        Get
            ReservationSourceID = stcCurrentReservation.ReservationSourceID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.ReservationSourceID = Value
        End Set
    End Property
    Public Property SalesCategoryID() As Integer
        Get
            SalesCategoryID = stcCurrentReservation.SalesCategoryID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.SalesCategoryID = Value
        End Set
    End Property
    Public Property BillAtCompletion() As Boolean
        Get
            BillAtCompletion = stcCurrentReservation.BillAtCompletion
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentReservation.BillAtCompletion = Value
        End Set
    End Property
    ''' <summary>
    ''' Load casts the WebUser column with CStr and no fallback, so a DBNull in that column makes
    ''' Load throw an InvalidCastException.
    ''' </summary>
    Public ReadOnly Property WebUser() As String
        Get
            WebUser = stcCurrentReservation.WebUser
        End Get
    End Property
    ''' <summary>
    ''' Kept outside the structure; Load sets it through the property, and Save sends no parameter
    ''' for it.
    ''' </summary>
    Private _WebUserEmailAddress As String
    Public Property WebUserEmailAddress() As String
        Get
            WebUserEmailAddress = _WebUserEmailAddress
        End Get
        Set(ByVal Value As String)
            _WebUserEmailAddress = Value
        End Set
    End Property
    ''' <summary>
    ''' Load sets this only when DataAccessComponent.PatchNumber is at least 201610270; below that
    ''' the column is not read and the value stays at whatever it held before.
    ''' </summary>
    Private _WebUserNetworkID As String
    Public Property WebUserNetworkID() As String
        Get
            WebUserNetworkID = _WebUserNetworkID
        End Get
        Set(ByVal Value As String)
            _WebUserNetworkID = Value
        End Set
    End Property
    Public Property WebUserID() As Integer
        Get
            WebUserID = stcCurrentReservation.WebUserID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.WebUserID = Value
        End Set
    End Property
    ''' <summary>
    ''' No setter and no Save parameter, so the value read by Load is the only source.
    ''' </summary>
    Public ReadOnly Property PAMID() As String
        Get
            PAMID = stcCurrentReservation.PAMID
        End Get
    End Property
    Public Property EstimatedCount() As Integer
        Get
            EstimatedCount = stcCurrentReservation.EstimatedCount
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.EstimatedCount = Value
        End Set
    End Property
    Public Property ActualCount() As Integer
        Get
            ActualCount = stcCurrentReservation.ActualCount
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.ActualCount = Value
        End Set
    End Property
    Public Property DiscountNotes() As String
        Get
            DiscountNotes = stcCurrentReservation.DiscountNotes
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.DiscountNotes = Value
        End Set
    End Property
    Public Property PhoneLabel() As String
        Get
            PhoneLabel = stcCurrentReservation.PhoneLabel
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.PhoneLabel = Value
        End Set
    End Property
    Public Property FaxLabel() As String
        Get
            FaxLabel = stcCurrentReservation.FaxLabel
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.FaxLabel = Value
        End Set
    End Property
    Public Property AltPhoneLabel() As String
        Get
            AltPhoneLabel = stcCurrentReservation.AltPhoneLabel
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.AltPhoneLabel = Value
        End Set
    End Property
    Public Property AltFaxLabel() As String
        Get
            AltFaxLabel = stcCurrentReservation.AltFaxLabel
        End Get
        Set(ByVal Value As String)
            stcCurrentReservation.AltFaxLabel = Value
        End Set
    End Property
    Public Property WebTemplateID() As Integer
        Get
            WebTemplateID = stcCurrentReservation.WebTemplateID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservation.WebTemplateID = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored outside the structure but treated like the other fields: loaded by Load, sent by Save
    ''' and checked by Validated against its column's nullability and size.
    ''' </summary>
    Private _RegistrationURL As String
    Public Property RegistrationURL() As String
        Get
            RegistrationURL = _RegistrationURL
        End Get
        Set(ByVal Value As String)
            _RegistrationURL = Value
        End Set
    End Property
    ''' <summary>
    ''' Loaded and saved like any bit column; when True, Load also reads the room list even if there
    ''' is no web user.
    ''' </summary>
    Private _VideoConference As Boolean
    Public Property VideoConference() As Boolean
        Get
            VideoConference = _VideoConference
        End Get
        Set(ByVal Value As Boolean)
            _VideoConference = Value
        End Set
    End Property
    ''' <summary>
    ''' Set by Load to the RoomID of the room row flagged VCHost. It is not sent by Save, and if no
    ''' row is flagged it keeps its earlier value.
    ''' </summary>
    Private _HostLocation As Integer
    Public Property HostLocation() As Integer
        Get
            HostLocation = _HostLocation
        End Get
        Set(ByVal value As Integer)
            _HostLocation = value
        End Set
    End Property
    ''' <summary>
    ''' Exposed read-only and never sent by Save, so the discount shown comes only from the last
    ''' Load.
    ''' </summary>
    Public ReadOnly Property ReservationDiscount() As Double
        Get
            ReservationDiscount = stcCurrentReservation.ReservationDiscount
        End Get
    End Property
    Public ReadOnly Property GroupStatusID() As GroupStatus
        Get
            GroupStatusID = stcCurrentReservation.GroupStatusID
        End Get
    End Property
    Public ReadOnly Property Course() As Boolean
        Get
            Course = stcCurrentReservation.Course
        End Get
    End Property
    ''' <summary>
    ''' The getter returns the list object itself, so a caller that adds or removes IDs changes this
    ''' object's list directly; Save sends no room data.
    ''' </summary>
    Public Property Rooms() As List(Of Integer)
        Get
            Return gintRooms
        End Get
        Set(ByVal Value As List(Of Integer))
            gintRooms = Value
        End Set
    End Property
    ''' <summary>
    ''' Passes a display name and an edit procedure name to the base class; the procedure used by
    ''' Load, Save and Delete is read back through StoredProcedure.
    ''' </summary>
    Public Sub New()
        MyBase.New("Reservation", "tellera_RES_Reservation_Edit")
    End Sub

    ''' <summary>
    ''' Reads one reservation with a View edit type, copies the first returned row into the
    ''' structure and separate fields, stores the result schema in Columns for later validation,
    ''' then may read the room list before releasing the data component.
    ''' </summary>
    Public Overrides Sub Load(ByVal intReservationID As Integer)
        Dim prmParameterCollection As SqlParameterCollection
        Dim dtrReader As DataTableReader

        dac = New DataAccessComponent

        prmParameterCollection = dac.ParameterCollection
        ' The same edit procedure serves view, change and delete; the @EditType value selects
        ' which, and here it asks for a read.
        prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.View
        prmParameterCollection.Add("@ID", SqlDbType.Int).Value = intReservationID
        ' Executes the read and then asks for the schema with the same parameters; the resulting
        ' Columns table is what Validated later loops over to decide which checks to run.
        dtrReader = dac.ExecuteReader(StoredProcedure, prmParameterCollection)
        Columns = dac.GetSchemaTable(StoredProcedure, prmParameterCollection)

        ' Only the first row is used. If no row comes back, none of the fields change and the
        ' object keeps its earlier values, but the reader is still closed and the room query below
        ' may still run.
        If dtrReader.Read() Then
            ' ID is taken from the row rather than from the argument, so Save later sends the ID
            ' the database returned.
            ID = CInt(dtrReader("ID"))
            ' String columns that may be null go through Nz with an empty-string argument before
            ' CStr; integer and bit columns are cast directly, so those must not be DBNull or the
            ' cast throws.
            stcCurrentReservation.EventName = CStr(Nz(dtrReader("EventName"), ""))
            stcCurrentReservation.GroupID = CInt(dtrReader("GroupID"))
            stcCurrentReservation.GroupName = CStr(Nz(dtrReader("GroupName"), ""))
            stcCurrentReservation.GroupPhone = CStr(Nz(dtrReader("GroupPhone"), ""))
            stcCurrentReservation.GroupFax = CStr(Nz(dtrReader("GroupFax"), ""))
            stcCurrentReservation.GroupEmailAddress = CStr(Nz(dtrReader("GroupEmailAddress"), ""))
            ' The bit column arrives under the name DefineContacts and feeds the read-only
            ' GroupContactRequired property.
            stcCurrentReservation.GroupContactRequired = CBool(dtrReader("DefineContacts"))
            stcCurrentReservation.ContactID = CInt(dtrReader("ContactID"))
            stcCurrentReservation.TempContact = CStr(Nz(dtrReader("TempContact"), ""))
            stcCurrentReservation.StatusID = CInt(dtrReader("StatusID"))
            stcCurrentReservation.AltContactID = CInt(dtrReader("AltContactID"))
            stcCurrentReservation.AltTempContact = CStr(Nz(dtrReader("AltTempContact"), ""))
            stcCurrentReservation.Phone = CStr(Nz(dtrReader("Phone"), ""))
            stcCurrentReservation.Fax = CStr(Nz(dtrReader("Fax"), ""))
            stcCurrentReservation.EmailAddress = CStr(Nz(dtrReader("EmailAddress"), ""))
            stcCurrentReservation.EventTypeID = CInt(dtrReader("EventTypeID"))
            stcCurrentReservation.EventCoordID = CInt(dtrReader("EventCoordID"))
            stcCurrentReservation.RatePlanID = CInt(dtrReader("RatePlanID"))
            stcCurrentReservation.PayTypeID = CInt(dtrReader("PayTypeID"))
            stcCurrentReservation.BillingReference = CStr(Nz(dtrReader("BillingReference"), ""))
            stcCurrentReservation.PONumber = CStr(Nz(dtrReader("PONumber"), ""))
            stcCurrentReservation.SalesRepID = CInt(dtrReader("SalesRepID"))
            stcCurrentReservation.BillToGroupID = CInt(dtrReader("BillToGroupID"))
            stcCurrentReservation.BillToGroupName = CStr(Nz(dtrReader("BillToGroupName"), ""))
            stcCurrentReservation.BillToGroupContactRequired = CBool(dtrReader("BillToGroupDefineContacts"))
            stcCurrentReservation.BillToContactID = CInt(dtrReader("BillToContactID"))
            stcCurrentReservation.BillToTempContact = CStr(Nz(dtrReader("BillToTempContact"), ""))
            ' Audit dates are turned into text with the signed-in user's short date-time format,
            ' so DateAdded and DateChanged hold display strings rather than date values.
            DateAdded = Format(dtrReader("DateAdded"), TELLERAUser.FormatDateTimeShort)
            AddedBy = CStr(dtrReader("AddedBy"))
            DateChanged = Format(dtrReader("DateChanged"), TELLERAUser.FormatDateTimeShort)
            ChangedBy = CStr(dtrReader("ChangedBy"))
            stcCurrentReservation.URL = CStr(Nz(dtrReader("URL"), ""))
            stcCurrentReservation.AltPhone = CStr(Nz(dtrReader("AltPhone"), ""))
            stcCurrentReservation.AltFax = CStr(Nz(dtrReader("AltFax"), ""))
            stcCurrentReservation.AltEmailAddress = CStr(Nz(dtrReader("AltEmailAddress"), ""))
            stcCurrentReservation.VIPEvent = CBool(dtrReader("VIPEvent"))
            stcCurrentReservation.ProximityCode = CStr(Nz(dtrReader("ProximityCode"), ""))
            stcCurrentReservation.ReservationSourceID = CInt(dtrReader("ReservationSourceID"))
            stcCurrentReservation.SalesCategoryID = CInt(dtrReader("SalesCategoryID"))
            stcCurrentReservation.BillAtCompletion = CBool(dtrReader("BillAtCompletion"))
            ' The row's change counter is kept so Save can send it back; the procedure compares it
            ' to decide whether the update happens.
            ChangeCounter = CInt(dtrReader("ChangeCounter"))
            stcCurrentReservation.WebUser = CStr(dtrReader("WebUser"))
            ' Set through the property, so the value goes to the field outside the structure.
            WebUserEmailAddress = CStr(Nz(dtrReader("WebUserEmailAddress"), ""))
            If DataAccessComponent.PatchNumber >= 201610270 Then
                WebUserNetworkID = CStr(Nz(dtrReader("WebUserNetworkID"), ""))
            End If
            stcCurrentReservation.CalendarStyleID = CInt(dtrReader("CalendarStyleID"))
            stcCurrentReservation.WebUserID = CInt(dtrReader("WebUserID"))
            stcCurrentReservation.PAMID = CStr(Nz(dtrReader("PAMID"), ""))
            stcCurrentReservation.EstimatedCount = CInt(dtrReader("EstimatedCount"))
            stcCurrentReservation.ActualCount = CInt(dtrReader("ActualCount"))
            stcCurrentReservation.DiscountNotes = CStr(Nz(dtrReader("DiscountNotes"), ""))
            ' The four label columns are cast with CStr directly, unlike the other strings, so
            ' each must hold a non-null value in the returned row.
            stcCurrentReservation.PhoneLabel = CStr(dtrReader("PhoneLabel"))
            stcCurrentReservation.FaxLabel = CStr(dtrReader("FaxLabel"))
            stcCurrentReservation.AltPhoneLabel = CStr(dtrReader("AltPhoneLabel"))
            stcCurrentReservation.AltFaxLabel = CStr(dtrReader("AltFaxLabel"))
            stcCurrentReservation.WebTemplateID = CInt(dtrReader("WebTemplateID"))
            ' CDbl of the raw column; a DBNull here throws like the integer casts.
            stcCurrentReservation.ReservationDiscount = CDbl(dtrReader("ReservationDiscount"))
            stcCurrentReservation.GroupStatusID = CType(dtrReader("GroupStatusID"), GroupStatus)
            stcCurrentReservation.Course = CBool(dtrReader("Course"))
            RegistrationURL = CStr(Nz(dtrReader("RegistrationURL"), ""))
            VideoConference = CBool(dtrReader("VideoConference"))
        End If
        ' The reader must be closed before the parameter collection and data component are reused
        ' for the room query.
        dtrReader.Close()

        ' Or evaluates both sides; rooms are read when either part is true. For example, WebUserID
        ' 12 with VideoConference False reads rooms, while WebUserID 0 with VideoConference False
        ' skips them and leaves Rooms untouched.
        If stcCurrentReservation.WebUserID <> 0 Or VideoConference Then
            ' A new list replaces any earlier one, so rooms from a previous Load or from the
            ' setter don't mix with the rows read now.
            gintRooms = New List(Of Integer)
            ' Clearing drops @EditType and @ID so only @ReservationID goes to the room procedure.
            prmParameterCollection.Clear()
            prmParameterCollection.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            dtrReader = dac.ExecuteReader("tellera_RES_ReservationRooms", prmParameterCollection)

            ' Every returned row adds its RoomID, in the order the procedure returns them; three
            ' rows with rooms 4, 7 and 9 give a list of 4, 7, 9.
            Do While dtrReader.Read()
                gintRooms.Add(CInt(dtrReader("RoomID")))
                ' When more than one row is flagged VCHost, each assignment overwrites the last,
                ' so the final flagged row decides HostLocation.
                If dtrReader("VCHost") = True Then
                    HostLocation = CInt(dtrReader("RoomID"))
                End If
            Loop
            dtrReader.Close()
        End If

        ' The data component is released on every normal exit from Load; the local references are
        ' cleared after it.
        dac.Dispose()
        dac = Nothing
        prmParameterCollection = Nothing
        dtrReader = Nothing
    End Sub
    ''' <summary>
    ''' Default save path: always validates before writing.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Return Save(False)
    End Function
    ''' <summary>
    ''' Writes the current state as a change. Validation runs first unless blnSkipValidation is
    ''' True; a failed validation disposes the data component and returns False without touching the
    ''' database.
    ''' </summary>
    Public Overloads Function Save(ByVal blnSkipValidation As Boolean) As Boolean
        Dim prmParameterCollection As SqlParameterCollection
        Dim dtrReader As DataTableReader
        Dim intEditType As Integer
        Dim intSuccess As Integer

        ' Created before validation so the early-return path has something to dispose; the same
        ' instance then carries the save.
        dac = New DataAccessComponent(True)

        ' Callers that have already validated, or want to force a write, pass True to bypass both
        ' validation phases, including the billing reference and PO number warnings.
        If Not blnSkipValidation Then
            If Not Validated() Then
                dac.Dispose()
                dac = Nothing
                Return False
            End If
        End If

        ' The edit type is always Change here; this method has no separate insert path, and the
        ' row is identified by the ID that Load stored.
        intEditType = EditType.Change

        prmParameterCollection = dac.ParameterCollection
        prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
        prmParameterCollection.Add("@ID", SqlDbType.Int).Value = ID
        ' Each structure field goes out under a parameter of the same name; a field added to the
        ' structure is not saved until a matching parameter is added here.
        prmParameterCollection.Add("@EventName", SqlDbType.NVarChar).Value = stcCurrentReservation.EventName
        prmParameterCollection.Add("@GroupID", SqlDbType.Int).Value = stcCurrentReservation.GroupID
        prmParameterCollection.Add("@ContactID", SqlDbType.Int).Value = stcCurrentReservation.ContactID
        prmParameterCollection.Add("@TempContact", SqlDbType.NVarChar).Value = stcCurrentReservation.TempContact
        prmParameterCollection.Add("@StatusID", SqlDbType.Int).Value = stcCurrentReservation.StatusID
        prmParameterCollection.Add("@AltContactID", SqlDbType.Int).Value = stcCurrentReservation.AltContactID
        prmParameterCollection.Add("@AltTempContact", SqlDbType.NVarChar).Value = stcCurrentReservation.AltTempContact
        prmParameterCollection.Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentReservation.Phone
        prmParameterCollection.Add("@Fax", SqlDbType.NVarChar).Value = stcCurrentReservation.Fax
        prmParameterCollection.Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentReservation.EmailAddress
        prmParameterCollection.Add("@EventTypeID", SqlDbType.Int).Value = stcCurrentReservation.EventTypeID
        prmParameterCollection.Add("@EventCoordID", SqlDbType.Int).Value = stcCurrentReservation.EventCoordID
        prmParameterCollection.Add("@RatePlanID", SqlDbType.Int).Value = stcCurrentReservation.RatePlanID
        prmParameterCollection.Add("@PayTypeID", SqlDbType.Int).Value = stcCurrentReservation.PayTypeID
        prmParameterCollection.Add("@BillingReference", SqlDbType.NVarChar).Value = stcCurrentReservation.BillingReference
        prmParameterCollection.Add("@PONumber", SqlDbType.NVarChar).Value = stcCurrentReservation.PONumber
        prmParameterCollection.Add("@SalesRepID", SqlDbType.Int).Value = stcCurrentReservation.SalesRepID
        prmParameterCollection.Add("@BillToGroupID", SqlDbType.Int).Value = stcCurrentReservation.BillToGroupID
        prmParameterCollection.Add("@BillToContactID", SqlDbType.Int).Value = stcCurrentReservation.BillToContactID
        prmParameterCollection.Add("@BillToTempContact", SqlDbType.NVarChar).Value = stcCurrentReservation.BillToTempContact
        prmParameterCollection.Add("@URL", SqlDbType.NVarChar).Value = stcCurrentReservation.URL
        prmParameterCollection.Add("@AltPhone", SqlDbType.NVarChar).Value = stcCurrentReservation.AltPhone
        prmParameterCollection.Add("@AltFax", SqlDbType.NVarChar).Value = stcCurrentReservation.AltFax
        prmParameterCollection.Add("@AltEmailAddress", SqlDbType.NVarChar).Value = stcCurrentReservation.AltEmailAddress
        prmParameterCollection.Add("@VIPEvent", SqlDbType.Bit).Value = stcCurrentReservation.VIPEvent
        prmParameterCollection.Add("@ProximityCode", SqlDbType.NVarChar).Value = stcCurrentReservation.ProximityCode
        prmParameterCollection.Add("@ReservationSourceID", SqlDbType.Int).Value = stcCurrentReservation.ReservationSourceID
        prmParameterCollection.Add("@SalesCategoryID", SqlDbType.Int).Value = stcCurrentReservation.SalesCategoryID
        prmParameterCollection.Add("@BillAtCompletion", SqlDbType.Bit).Value = stcCurrentReservation.BillAtCompletion
        prmParameterCollection.Add("@CalendarStyleID", SqlDbType.Int).Value = stcCurrentReservation.CalendarStyleID
        prmParameterCollection.Add("@WebUserID", SqlDbType.Int).Value = stcCurrentReservation.WebUserID
        prmParameterCollection.Add("@EstimatedCount", SqlDbType.Int).Value = stcCurrentReservation.EstimatedCount
        prmParameterCollection.Add("@ActualCount", SqlDbType.Int).Value = stcCurrentReservation.ActualCount
        prmParameterCollection.Add("@DiscountNotes", SqlDbType.NVarChar).Value = stcCurrentReservation.DiscountNotes
        prmParameterCollection.Add("@PhoneLabel", SqlDbType.NVarChar).Value = stcCurrentReservation.PhoneLabel
        prmParameterCollection.Add("@FaxLabel", SqlDbType.NVarChar).Value = stcCurrentReservation.FaxLabel
        prmParameterCollection.Add("@AltPhoneLabel", SqlDbType.NVarChar).Value = stcCurrentReservation.AltPhoneLabel
        prmParameterCollection.Add("@AltFaxLabel", SqlDbType.NVarChar).Value = stcCurrentReservation.AltFaxLabel
        prmParameterCollection.Add("@WebTemplateID", SqlDbType.Int).Value = stcCurrentReservation.WebTemplateID
        ' RegistrationURL and VideoConference come from their own fields rather than the
        ' structure, but are sent like the rest.
        prmParameterCollection.Add("@RegistrationURL", SqlDbType.NVarChar).Value = RegistrationURL
        prmParameterCollection.Add("@VideoConference", SqlDbType.Bit).Value = VideoConference
        ' The user name and ID come from the signed-in TELLERAUser, not from AddedBy or
        ' ChangedBy on this object.
        prmParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
        ' The counter read by Load goes back to the procedure, which reports through the Success
        ' column whether the row was updated.
        prmParameterCollection.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
        prmParameterCollection.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

        ' The reply is expected as a one-row result with a Success column rather than a row count.
        dtrReader = dac.ExecuteReader(StoredProcedure, prmParameterCollection)
        If dtrReader.Read() Then
            intSuccess = CInt(dtrReader("Success"))
            ' The local counter is advanced whenever a row comes back, so a save that starts at 4
            ' leaves the object at 5, matching the stored row for the next save.
            ChangeCounter = ChangeCounter + 1
            dtrReader.Close()
        End If

        ' The data component is disposed before the success check, so the exception below leaves
        ' nothing open.
        dac.Dispose()
        dac = Nothing
        prmParameterCollection = Nothing
        dtrReader = Nothing

        ' intSuccess starts at 0, so this branch is taken both when the procedure reports 0 and
        ' when it returns no row at all.
        If intSuccess = 0 Then
            'changes were not made because the ChangeCounters were different
            Invalid = True
            Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
        End If

        ' Reached only when the procedure reported a non-zero Success.
        Save = True
    End Function
    ''' <summary>
    ''' Deletes the reservation whose ID is passed in, not necessarily the one loaded into this
    ''' object. It returns False without deleting when form errors are pending or the user declines,
    ''' throws when the procedure affects nothing, and returns True otherwise.
    ''' </summary>
    Public Overrides Function Delete(ByVal intReservationID As Integer) As Boolean
        Dim prmParameterCollection As SqlParameterCollection
        Dim intEditType As Integer

        ' Created before the checks so each early exit can dispose it.
        dac = New DataAccessComponent(True)

        prmParameterCollection = dac.ParameterCollection

        ' The error type is set to Form before checking, so any errors already in the list block
        ' the delete; Exit Function then returns the default False.
        ErrorList.ErrorType = ErrorList.Type.Form
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            dac.Dispose()
            dac = Nothing
            Exit Function
        End If

        ' Name is passed to the confirmation prompt; a False answer returns False after releasing
        ' the data component.
        If Not VerifyDelete(Name) Then
            dac.Dispose()
            dac = Nothing
            Exit Function
        End If

        intEditType = EditType.Delete

        prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
        ' The argument, not the loaded ID property, identifies the row to remove.
        prmParameterCollection.Add("@ID", SqlDbType.Int).Value = intReservationID

        ' A result of 0 from Execute is treated as failure; the data component is disposed before
        ' the exception leaves the method.
        If dac.Execute(StoredProcedure, prmParameterCollection) = 0 Then
            dac.Dispose()
            dac = Nothing
            Throw New Exception("Delete operation failed.", TELLERAException)
        End If

        dac.Dispose()
        dac = Nothing
        Delete = True
    End Function
    ''' <summary>
    ''' Checks the current state in two phases. The first runs a field check for each column in the
    ''' schema Load stored and stops on any error; the second checks billing reference and PO number
    ''' against the group and bill-to group, where warnings may be ignored. Returns True only when
    ''' both phases pass.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Dim blnValidateBillingReference As Boolean
        Dim blnValidatePONumber As Boolean

        ' The base validation runs first, before any column-specific checks are added.
        MyBase.Validated()

        ' Columns comes from the schema of the view call, so a field whose column is missing from
        ' that result set is never checked here.
        For Each dtrField As DataRow In Columns.Rows
            Select Case dtrField("ColumnName").ToString
                Case "EventName"
                    ' Event name is always required and limited by the configured maximum, not by
                    ' the column size in the schema.
                    ValidateFieldString(stcCurrentReservation.EventName, "Event Name", True, TELLERASettings.MaxEventNameLength, ErrorList)
                Case "EventCoordID"
                    ' The combo-box checks take the configured display title, so error messages
                    ' follow the site's own names for these fields.
                    ValidateFieldComboBox(stcCurrentReservation.EventCoordID, TELLERASettings.EventCoordinatorTitle, ErrorList)
                Case "CalendarStyleID"
                    ValidateFieldComboBox(stcCurrentReservation.CalendarStyleID, "Calendar Style", ErrorList)
                Case "StatusID"
                    ValidateFieldComboBox(stcCurrentReservation.StatusID, "Status", ErrorList)
                Case "EventTypeID"
                    ValidateFieldComboBox(stcCurrentReservation.EventTypeID, "Event Type", ErrorList)
                Case "ReservationSourceID"
                    ValidateFieldComboBox(stcCurrentReservation.ReservationSourceID, "Source", ErrorList)
                Case "URL"
                    ' Required exactly when the column does not allow nulls, with the maximum
                    ' length taken from the column size; the other string cases below follow the
                    ' same rule.
                    ValidateFieldString(stcCurrentReservation.URL, "URL", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "GroupID"
                    ValidateFieldComboBox(stcCurrentReservation.GroupID, TELLERASettings.GroupTitleSingular, ErrorList)
                Case "ContactID"
                    ' Only when ContactID equals -9999 is the contact checked as a combo box; any
                    ' other value checks TempContact instead.
                    If stcCurrentReservation.ContactID = -9999 Then
                        ValidateFieldComboBox(stcCurrentReservation.ContactID, TELLERASettings.FirstContactTitle, ErrorList)
                    Else
                        ' TempContact is required only when ContactID is 0 and is limited to 50
                        ' characters; with ContactID 5 it is still length-checked but may be
                        ' empty.
                        ValidateFieldString(stcCurrentReservation.TempContact, TELLERASettings.FirstContactTitle & " Temp Contact", stcCurrentReservation.ContactID = 0, 50, ErrorList)
                        ' Points the selected field at TempContact because that is the value
                        ' checked in this branch; the call after the Select then runs for
                        ' ContactID as well.
                        SetSelectedField("TempContact")
                    End If
                Case "Phone"
                    ValidateFieldString(stcCurrentReservation.Phone, TELLERASettings.FirstContactTitle & " Phone", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "Fax"
                    ValidateFieldString(stcCurrentReservation.Fax, TELLERASettings.FirstContactTitle & " Fax", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "EmailAddress"
                    ValidateFieldString(stcCurrentReservation.EmailAddress, TELLERASettings.FirstContactTitle & " Email Address", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "AltContactID"
                    ValidateFieldComboBox(stcCurrentReservation.AltContactID, TELLERASettings.SecondContactTitle, ErrorList)
                Case "AltTempContact"
                    ' With AltContactID 0, AltTempContact becomes required; with AltContactID 3,
                    ' no check runs for it at all.
                    If stcCurrentReservation.AltContactID = 0 Then
                        'Skip Temp Contact validation in Events when Alternate Contact is selected.
                        ValidateFieldString(stcCurrentReservation.AltTempContact, TELLERASettings.SecondContactTitle, True, CInt(dtrField("ColumnSize")), ErrorList)
                    End If
                Case "AltPhone"
                    ValidateFieldString(stcCurrentReservation.AltPhone, TELLERASettings.SecondContactTitle & " Phone", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "AltFax"
                    ValidateFieldString(stcCurrentReservation.AltFax, TELLERASettings.SecondContactTitle & " Fax", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "AltEmailAddress"
                    ValidateFieldString(stcCurrentReservation.AltEmailAddress, TELLERASettings.SecondContactTitle & " Email Address", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "ProximityCode"
                    ValidateFieldString(stcCurrentReservation.ProximityCode, "Proximity Code", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "RatePlanID"
                    ValidateFieldComboBox(stcCurrentReservation.RatePlanID, "Pricing Plan", ErrorList)
                Case "BillingReference"
                    ValidateFieldString(stcCurrentReservation.BillingReference, TELLERASettings.BillingReferenceTitleSingular, Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "SalesCategoryID"
                    ValidateFieldComboBox(stcCurrentReservation.SalesCategoryID, TELLERASettings.SalesCategoryTitleSingular, ErrorList)
                Case "PayTypeID"
                    ValidateFieldComboBox(stcCurrentReservation.PayTypeID, TELLERASettings.PaymentTypeTitleSingular, ErrorList)
                Case "PONumber"
                    ValidateFieldString(stcCurrentReservation.PONumber, TELLERASettings.PONumberTitle, Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "SalesRepID"
                    ValidateFieldComboBox(stcCurrentReservation.SalesRepID, TELLERASettings.SalespersonTitle, ErrorList)
                Case "BillToGroupID"
                    ValidateFieldComboBox(stcCurrentReservation.BillToGroupID, "Bill To " & TELLERASettings.GroupTitleSingular, ErrorList)
                Case "BillToContactID"
                    ValidateFieldComboBox(stcCurrentReservation.BillToContactID, "Bill To Contact", ErrorList)
                Case "BillToTempContact"
                    ' Required when no bill-to contact is chosen or the column is not nullable;
                    ' BillToContactID 0 makes an empty value an error even if the column allows
                    ' nulls.
                    ValidateFieldString(stcCurrentReservation.BillToTempContact, "Bill To Contact", stcCurrentReservation.BillToContactID = 0 OrElse Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "DiscountNotes"
                    ValidateFieldString(stcCurrentReservation.DiscountNotes, "Reservation Discount Notes", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
                Case "WebTemplateID"
                    ' The web template is checked only when a web user limit greater than zero is
                    ' configured; otherwise any value passes.
                    If TELLERASettings.WebUserLimit > 0 Then
                        ValidateFieldComboBox(stcCurrentReservation.WebTemplateID, "Web Template", ErrorList)
                    End If
                Case "RegistrationURL"
                    ' Same nullability and size rule as the other strings, using the product name
                    ' as the field label.
                    ValidateFieldString(RegistrationURL, "TELLERA Regics® URL", Not CBool(dtrField("AllowDBNull")), CInt(dtrField("ColumnSize")), ErrorList)
            End Select
            ' Runs for every schema column after its case, whether or not that case added an error
            ' or matched at all.
            SetSelectedField(CStr(dtrField("ColumnName")))
        Next dtrField

        ' Any first-phase error is shown and the function returns the default False, so the
        ' billing reference and PO number checks never run in that case.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            Exit Function
        End If

        ' The message is set before the second phase so any warnings it raises carry this question
        ' when shown.
        ErrorList.WarningMessage = "Do you still wish to proceed?"
        ' Both flags start True and are only cleared together below, so the result depends on the
        ' second phase alone.
        blnValidateBillingReference = True
        blnValidatePONumber = True
        ' Both checks get the group and the bill-to group so they can judge the value against
        ' either one.
        ValidateBillingReference(stcCurrentReservation.BillingReference, stcCurrentReservation.GroupID, stcCurrentReservation.BillToGroupID, ErrorList)
        SetSelectedField("BillingReference")
        ValidatePONumber(stcCurrentReservation.PONumber, stcCurrentReservation.GroupID, stcCurrentReservation.BillToGroupID, ErrorList)
        SetSelectedField("PONumber")
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            ' The IgnoreWarnings flag is read after Show. A form-type error always fails; a
            ' warning fails unless it is ignored, so a list holding only ignored warnings still
            ' returns True.
            If ErrorList.ErrorType = ErrorList.Type.Form OrElse (ErrorList.ErrorType = ErrorList.Type.Warning AndAlso Not ErrorList.IgnoreWarnings) Then
                blnValidateBillingReference = False
                blnValidatePONumber = False
            End If
        End If
        ' True when the second phase found nothing, or found only warnings that were ignored.
        Return blnValidateBillingReference AndAlso blnValidatePONumber

    End Function

End Class
