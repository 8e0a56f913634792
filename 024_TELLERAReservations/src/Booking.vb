' Loads, validates, checks and saves one room booking through a single stored procedure, where the
' @EditType parameter selects load, save or delete. Then, when the booking has a PAMID, it pushes
' the changes to a linked calendar item. Nearly all booking data sits in one private structure:
' Load fills it from the reader, the properties expose it, and Save sends it back as parameters.
' Save runs Validated first, which places the time fields on the booking date through SetTimes,
' then CheckErrorsWarnings, which asks the database for conflicts and may prompt the user, and
' only then writes. Load must run before Validated or Save, because it supplies the schema rows
' that drive validation, the change counter, and the baselines that decide what the calendar
' update carries.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class Booking

  Inherits TELLERAObject


#Region "Class Declarations"

#Region "Enumerations"

#End Region

#Region "Structures"

  ''' <summary>
  ''' Backing store for the booking. Load fills most members from the edit procedure's row,
  ''' CheckErrorsWarnings refreshes the building, capacity and availability members, and Save sends
  ''' most of them back. The Original* members are assigned only in Load, so they keep the event
  ''' times as loaded and let later code tell whether the event times moved. TimeEventStartGMT and
  ''' TimeEventEndGMT are filled only from the row that Save gets back.
  ''' </summary>
  Private Structure stcBooking
    Dim ReservationID As Integer
    Dim BookingDate As Date
    Dim TimeBookingStart As DateTime
    Dim TimeBookingEnd As DateTime
    Dim TimeEventStart As DateTime
    Dim TimeEventEnd As DateTime
    Dim RoomID As Integer
    Dim Room As String
    Dim RoomCode As String
    Dim TempRoomDescription As String
    Dim RoomType As Constants.RoomClassification
    Dim StatusID As Integer
    Dim StatusTypeID As Constants.StatusType
    Dim StatusDate As Date
    Dim EventName As String
    Dim EventTypeID As Integer
    Dim SetupTypeID As Integer
    Dim SetupCount As Integer
    Dim ActualAttendance As Integer
    Dim CancelBy As String
    Dim CancelReason As String
    Dim CancelDate As Date
    Dim CancelReasonID As Integer
    Dim CancelReasonDescription As String
    Dim BuildingID As Integer
    Dim Building As String
    Dim BuildingCode As String
    Dim BuildingOpenTimeDayOne As DateTime
    Dim BuildingCloseTimeDayOne As DateTime
    Dim BuildingOpenTimeDayTwo As DateTime
    Dim BuildingCloseTimeDayTwo As DateTime
    Dim BuildingClosedDayOne As Boolean
    Dim BuildingClosedDayTwo As Boolean
    Dim ExceedsSetupCount As Boolean
    Dim ExceedsMinSetupCount As Boolean
    Dim SetupTypeNotDefined As Boolean
    Dim MaxSetupCount As Integer
    Dim MinSetupCount As Integer
    Dim Holiday As String
    ''' <summary>
    ''' These three are set only by CheckErrorsWarnings and feed its date message: a Nothing date
    ''' means that side has no limit in the message.
    ''' </summary>
    Dim ExceedsPAMDate As Boolean
    Dim PAMPreviousDate As Date
    Dim PAMNextDate As Date
    Dim ServiceOrdersExist As Boolean
    Dim Invoiced As Boolean
    Dim BuildingHoursExistDayOne As Boolean
    Dim BuildingHoursExistDayTwo As Boolean
    Dim RoomIsAvailable As Boolean
    Dim PAMID As String
    Dim MultiLocationPAM As Boolean
    Dim MultiLocationPAMNoAccess As Boolean
    Dim WebUserID As Integer
    Dim CalendarUID As String
    Dim OriginalTimeEventStart As DateTime
    Dim OriginalTimeEventEnd As DateTime
    Dim OriginalTimeEventStartGMT As DateTime
    Dim TimeEventStartGMT As DateTime
    Dim TimeEventEndGMT As DateTime
    Dim GMTEndTime As DateTime
    Dim GMTStartTime As DateTime
  End Structure

#End Region

#Region "Member Variables"

  ''' <summary>
  ''' stcBooking is a structure, so the properties read and write this field in place; assigning it
  ''' to another variable would give a detached copy that later changes do not reach.
  ''' </summary>
  Private stcCurrentBooking As New stcBooking
  Private blnStatusDateRequired As Boolean
  Private blnBuildingClosed As Boolean
  Private blnExceedsSetupCount As Boolean
  Private blnExceedsMinSetupCount As Boolean
  ''' <summary>
  ''' Set only by callers through CriticalInformationChanged. CheckErrorsWarnings turns it into a
  ''' warning in both the Hold and non-Hold branches, and nothing in this class clears it.
  ''' </summary>
  Private blnCriticalInformationChanged As Boolean
  Private blnUpdateReservationStatus As Boolean
  Private blnFieldsValidated As Boolean
  ''' <summary>
  ''' Guards SetTimes so the booking date is applied and the overnight shift made only once. Save
  ''' resets it from its blnIgnoreTimeValidation argument on every call, so passing True keeps the
  ''' times exactly as set while still running the range checks in Validated.
  ''' </summary>
  Private blnTimesSet As Boolean
  Private blnOverrideDescriptionRoom As Boolean
  Private blnAutoAdjustedServiceOrders As Boolean
  ''' <summary>
  ''' Save creates this instance and CheckErrorsWarnings uses that same one, so CheckErrorsWarnings
  ''' must run inside Save. Load and Delete create their own. Each method that creates it disposes
  ''' it and sets it to Nothing on its normal exits.
  ''' </summary>
  Private dac As DataAccessComponent
  ''' <summary>
  ''' Baselines for room, temporary description and status type, captured by Load only when the
  ''' booking has a PAMID. Save reads them only when PAMID is non-empty, so they carry no meaning
  ''' for other bookings.
  ''' </summary>
  Private intInitialRoomID As Integer
  ''' <summary>
  ''' Filled from the row Save gets back. For a multi-location item, UpdateCalendarPlatform loads
  ''' that booking to build the room text, or gathers all locations when it is 0.
  ''' </summary>
  Private intMultiLocationPAMLastBookingID As Integer
  Private intInitialStatusTypeID As Constants.StatusType
  Private strInitialTempRoomDescription As String
  ''' <summary>
  ''' Load sets this directly and the EventName setter overwrites it. Save counts any difference
  ''' from the current name as a change to send to the calendar.
  ''' </summary>
  Private strInitialEventName As String
  Private _RegistrationURL As String
  Private _VideoConference As Boolean
  Private _Host As Boolean
  Private _MultipleVCBookings As Boolean
  Private _UpdateRelatedVCHosts As Boolean
  Private _ExcludedResources As Boolean
  ' booking created from Outlook VC Scheduling 
  Private _OutlookBooking As Boolean

#End Region

#Region "Properties"

  Property ReservationID() As Integer
    Get
      Return Me.stcCurrentBooking.ReservationID
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.ReservationID = value
    End Set
  End Property

  ''' <summary>
  ''' Supplies the date that SetTimes applies to all four time properties. Load takes it from the
  ''' stored reserved start, so until SetTimes runs it also carries that start's time of day.
  ''' </summary>
  Property BookingDate() As Date
    Get
      Return Me.stcCurrentBooking.BookingDate
    End Get
    Set(ByVal value As Date)
      Me.stcCurrentBooking.BookingDate = value
    End Set
  End Property

  ''' <summary>
  ''' This setter and the three time setters below store the value as given. Nothing puts it on
  ''' BookingDate until SetTimes runs with blnTimesSet False, which Save arranges on each call
  ''' unless asked to ignore time validation.
  ''' </summary>
  Property TimeBookingStart() As Date
    Get
      Return Me.stcCurrentBooking.TimeBookingStart
    End Get
    Set(ByVal value As Date)
      Me.stcCurrentBooking.TimeBookingStart = value
    End Set
  End Property

  Property TimeBookingEnd() As Date
    Get
      Return Me.stcCurrentBooking.TimeBookingEnd
    End Get
    Set(ByVal value As Date)
      Me.stcCurrentBooking.TimeBookingEnd = value
    End Set
  End Property

  Property TimeEventStart() As Date
    Get
      Return Me.stcCurrentBooking.TimeEventStart
    End Get
    Set(ByVal value As Date)
      Me.stcCurrentBooking.TimeEventStart = value
    End Set
  End Property

  Property TimeEventEnd() As Date
    Get
      Return Me.stcCurrentBooking.TimeEventEnd
    End Get
    Set(ByVal value As Date)
      Me.stcCurrentBooking.TimeEventEnd = value
    End Set
  End Property

  Property RoomID() As Integer
    Get
      Return Me.stcCurrentBooking.RoomID
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.RoomID = value
    End Set
  End Property

  Property Room() As String
    Get
      Return Me.stcCurrentBooking.Room
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.Room = value
    End Set
  End Property

  Property RoomCode() As String
    Get
      Return Me.stcCurrentBooking.RoomCode
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.RoomCode = value
    End Set
  End Property

  Property TempRoomDescription() As String
    Get
      Return Me.stcCurrentBooking.TempRoomDescription
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.TempRoomDescription = value
    End Set
  End Property

  Property RoomType() As Constants.RoomClassification
    Get
      Return Me.stcCurrentBooking.RoomType
    End Get
    Set(ByVal value As Constants.RoomClassification)
      Me.stcCurrentBooking.RoomType = value
    End Set
  End Property

  Property StatusID() As Integer
    Get
      Return Me.stcCurrentBooking.StatusID
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.StatusID = value
    End Set
  End Property

  Property StatusTypeID() As Constants.StatusType
    Get
      Return Me.stcCurrentBooking.StatusTypeID
    End Get
    Set(ByVal value As Constants.StatusType)
      Me.stcCurrentBooking.StatusTypeID = value
    End Set
  End Property

  Property StatusDate() As Date
    Get
      Return Me.stcCurrentBooking.StatusDate
    End Get
    Set(ByVal value As Date)
      Me.stcCurrentBooking.StatusDate = value
    End Set
  End Property

  ''' <summary>
  ''' When True, Validated requires StatusDate and rejects dates before today's offset date. When
  ''' False, the StatusDate schema row is not checked at all.
  ''' </summary>
  Property StatusDateRequired() As Boolean
    Get
      Return Me.blnStatusDateRequired
    End Get
    Set(ByVal value As Boolean)
      Me.blnStatusDateRequired = value
    End Set
  End Property

  Property EventName() As String
    Get
      Return Me.stcCurrentBooking.EventName
    End Get
    Set(ByVal value As String)
      ' Keeps only the value before the last change: A to B to C leaves B. Load writes the field
      ' directly and sets this baseline itself.
      If Me.stcCurrentBooking.EventName <> value Then
        Me.strInitialEventName = Me.stcCurrentBooking.EventName
      End If
      Me.stcCurrentBooking.EventName = value
    End Set
  End Property

  Property EventTypeID() As Integer
    Get
      Return Me.stcCurrentBooking.EventTypeID
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.EventTypeID = value
    End Set
  End Property

  Property SetupTypeID() As Integer
    Get
      Return Me.stcCurrentBooking.SetupTypeID
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.SetupTypeID = value
    End Set
  End Property

  Property SetupCount() As Integer
    Get
      Return Me.stcCurrentBooking.SetupCount
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.SetupCount = value
    End Set
  End Property

  Property ActualAttendance() As Integer
    Get
      Return Me.stcCurrentBooking.ActualAttendance
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.ActualAttendance = value
    End Set
  End Property

  Property CancelBy() As String
    Get
      Return Me.stcCurrentBooking.CancelBy
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.CancelBy = value
    End Set
  End Property

  Property CancelReason() As String
    Get
      Return Me.stcCurrentBooking.CancelReason
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.CancelReason = value
    End Set
  End Property

  Property CancelDate() As Date
    Get
      Return Me.stcCurrentBooking.CancelDate
    End Get
    Set(ByVal value As Date)
      Me.stcCurrentBooking.CancelDate = value
    End Set
  End Property

  Property CancelReasonID() As Integer
    Get
      Return Me.stcCurrentBooking.CancelReasonID
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.CancelReasonID = value
    End Set
  End Property

  ''' <summary>
  ''' Filled only by Load, so it reflects the stored reason, not a CancelReasonID changed since.
  ''' </summary>
  ReadOnly Property CancelReasonDescription() As String
    Get
      Return Me.stcCurrentBooking.CancelReasonDescription
    End Get
  End Property

  Property BuildingID() As Integer
    Get
      Return Me.stcCurrentBooking.BuildingID
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.BuildingID = value
    End Set
  End Property

  Property Building() As String
    Get
      Return Me.stcCurrentBooking.Building
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.Building = value
    End Set
  End Property

  Property BuildingCode() As String
    Get
      Return Me.stcCurrentBooking.BuildingCode
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.BuildingCode = value
    End Set
  End Property

  Property BuildingOpenTimeDayOne() As DateTime
    Get
      Return Me.stcCurrentBooking.BuildingOpenTimeDayOne
    End Get
    Set(ByVal value As DateTime)
      Me.stcCurrentBooking.BuildingOpenTimeDayOne = value
    End Set
  End Property

  Property BuildingCloseTimeDayOne() As DateTime
    Get
      Return Me.stcCurrentBooking.BuildingCloseTimeDayOne
    End Get
    Set(ByVal value As DateTime)
      Me.stcCurrentBooking.BuildingCloseTimeDayOne = value
    End Set
  End Property

  Property BuildingOpenTimeDayTwo() As DateTime
    Get
      Return Me.stcCurrentBooking.BuildingOpenTimeDayTwo
    End Get
    Set(ByVal value As DateTime)
      Me.stcCurrentBooking.BuildingOpenTimeDayTwo = value
    End Set
  End Property

  Property BuildingCloseTimeDayTwo() As DateTime
    Get
      Return Me.stcCurrentBooking.BuildingCloseTimeDayTwo
    End Get
    Set(ByVal value As DateTime)
      Me.stcCurrentBooking.BuildingCloseTimeDayTwo = value
    End Set
  End Property

  Property BuildingClosedDayOne() As Boolean
    Get
      Return Me.stcCurrentBooking.BuildingClosedDayOne
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.BuildingClosedDayOne = value
    End Set
  End Property

  Property BuildingClosedDayTwo() As Boolean
    Get
      Return Me.stcCurrentBooking.BuildingClosedDayTwo
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.BuildingClosedDayTwo = value
    End Set
  End Property

  Property ExceedsSetupCount() As Boolean
    Get
      Return Me.stcCurrentBooking.ExceedsSetupCount
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.ExceedsSetupCount = value
    End Set
  End Property

  Property ExceedsMinSetupCount() As Boolean
    Get
      Return Me.stcCurrentBooking.ExceedsMinSetupCount
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.ExceedsMinSetupCount = value
    End Set
  End Property

  Property SetupTypeNotDefined() As Boolean
    Get
      Return Me.stcCurrentBooking.SetupTypeNotDefined
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.SetupTypeNotDefined = value
    End Set
  End Property

  Property MaxSetupCount() As Integer
    Get
      Return Me.stcCurrentBooking.MaxSetupCount
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.MaxSetupCount = value
    End Set
  End Property

  Property MinSetupCount() As Integer
    Get
      Return Me.stcCurrentBooking.MinSetupCount
    End Get
    Set(ByVal value As Integer)
      Me.stcCurrentBooking.MinSetupCount = value
    End Set
  End Property

  Property Holiday() As String
    Get
      Return Me.stcCurrentBooking.Holiday
    End Get
    Set(ByVal value As String)
      Me.stcCurrentBooking.Holiday = value
    End Set
  End Property

  ''' <summary>
  ''' ServiceOrdersExist and Invoiced are filled only by Load and keep their loaded values after a
  ''' Save.
  ''' </summary>
  ReadOnly Property ServiceOrdersExist() As Boolean
    Get
      Return Me.stcCurrentBooking.ServiceOrdersExist
    End Get
  End Property

  ReadOnly Property Invoiced() As Boolean
    Get
      Return Me.stcCurrentBooking.Invoiced
    End Get
  End Property

  Property BuildingHoursExistDayOne() As Boolean
    Get
      Return Me.stcCurrentBooking.BuildingHoursExistDayOne
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.BuildingHoursExistDayOne = value
    End Set
  End Property

  Property BuildingHoursExistDayTwo() As Boolean
    Get
      Return Me.stcCurrentBooking.BuildingHoursExistDayTwo
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.BuildingHoursExistDayTwo = value
    End Set
  End Property

  Property RoomIsAvailable() As Boolean
    Get
      Return Me.stcCurrentBooking.RoomIsAvailable
    End Get
    Set(ByVal value As Boolean)
      Me.stcCurrentBooking.RoomIsAvailable = value
    End Set
  End Property

  Property CriticalInformationChanged() As Boolean
    Get
      Return Me.blnCriticalInformationChanged
    End Get
    Set(ByVal value As Boolean)
      Me.blnCriticalInformationChanged = value
    End Set
  End Property

  Property UpdateReservationStatus() As Boolean
    Get
      Return Me.blnUpdateReservationStatus
    End Get
    Set(ByVal value As Boolean)
      Me.blnUpdateReservationStatus = value
    End Set
  End Property

  Property RegistrationURL() As String
    Get
      Return _RegistrationURL
    End Get
    Set(ByVal value As String)
      _RegistrationURL = value
    End Set
  End Property

  ''' <summary>
  ''' Result of Validated from the most recent Save, and False before the first one.
  ''' </summary>
  ReadOnly Property FieldsValidated() As Boolean
    Get
      Return Me.blnFieldsValidated
    End Get
  End Property

  ''' <summary>
  ''' A non-empty PAMID switches on everything calendar-related: the baselines in Load, and the room
  ''' sync call and UpdateCalendarPlatform in Save.
  ''' </summary>
  ReadOnly Property PAMID() As String
    Get
      Return Me.stcCurrentBooking.PAMID
    End Get
  End Property

  ReadOnly Property MultiLocationPAM() As Boolean
    Get
      Return Me.stcCurrentBooking.MultiLocationPAM
    End Get
  End Property

  ReadOnly Property MultiLocationPAMNoAccess() As Boolean
    Get
      Return Me.stcCurrentBooking.MultiLocationPAMNoAccess
    End Get
  End Property

  ReadOnly Property WebUserID() As Integer
    Get
      Return Me.stcCurrentBooking.WebUserID
    End Get
  End Property

  ReadOnly Property CalendarUID() As String
    Get
      Return Me.stcCurrentBooking.CalendarUID
    End Get
  End Property

  ''' <summary>
  ''' Read only by UpdateCalendarPlatform, and only for a booking that is not multi-location. There
  ''' the temporary room description stands in for both the room code and the room name.
  ''' </summary>
  WriteOnly Property OverrideDescriptionRoom() As Boolean
    Set(ByVal value As Boolean)
      Me.blnOverrideDescriptionRoom = value
    End Set
  End Property

  ''' <summary>
  ''' Becomes True once the user accepts automatic service time adjustment during Save; nothing in
  ''' this class sets it back to False.
  ''' </summary>
  ReadOnly Property AutoAdjustedServiceOrders() As Boolean
    Get
      Return Me.blnAutoAdjustedServiceOrders
    End Get
  End Property

  ''' <summary>
  ''' Both come only from Load. Save's own GMT results go into separate structure members that feed
  ''' the calendar update.
  ''' </summary>
  ReadOnly Property GMTEndTime() As DateTime
    Get
      Return Me.stcCurrentBooking.GMTEndTime
    End Get
  End Property

  ReadOnly Property GMTStartTime() As DateTime
    Get
      Return Me.stcCurrentBooking.GMTStartTime
    End Get
  End Property

  Property VideoConference() As Boolean
    Get
      Return _VideoConference
    End Get
    Set(ByVal value As Boolean)
      _VideoConference = value
    End Set
  End Property

  Property Host() As Boolean
    Get
      Return _Host
    End Get
    Set(ByVal value As Boolean)
      _Host = value
    End Set
  End Property

  ''' <summary>
  ''' Overwritten each time CheckErrorsWarnings reads a row; when True it triggers the
  ''' related-bookings prompt.
  ''' </summary>
  Property MultipleVCBookings() As Boolean
    Get
      Return _MultipleVCBookings
    End Get
    Set(ByVal value As Boolean)
      _MultipleVCBookings = value
    End Set
  End Property

  Property UpdateRelatedVCHosts() As Boolean
    Get
      Return _UpdateRelatedVCHosts
    End Get
    Set(ByVal value As Boolean)
      _UpdateRelatedVCHosts = value
    End Set
  End Property

  Property ExcludedResources() As Boolean
    Get
      Return _ExcludedResources
    End Get
    Set(ByVal value As Boolean)
      _ExcludedResources = value
    End Set
  End Property

  ''' <summary>
  ''' Set only by Load, and Save does not send it.
  ''' </summary>
  Property OutlookBooking() As Boolean
    Get
      Return _OutlookBooking
    End Get
    Set(ByVal value As Boolean)
      _OutlookBooking = value
    End Set
  End Property

#End Region

#End Region

#Region "Constructor"

  Public Sub New()

    ' The second argument becomes MyBase.StoredProcedure, which Load, Save and Delete all call,
    ' each selecting its operation with @EditType.
    MyBase.New("Booking", "tellera_RES_Booking_Edit")

  End Sub

#End Region

#Region "Functions"

#Region "Public Functions"

  ''' <summary>
  ''' Returns False when the save must stop: either errors exist and warnings are not ignored after
  ''' the list is shown, or the related-bookings prompt is cancelled. One database call answers for
  ''' closures, availability, capacity, building hours, holiday and related-date limits. Those
  ''' answers are stored in the structure and then turned into list entries. A Hold booking gets
  ''' only the critical-information warning, skipping every room, hours and capacity check.
  ''' </summary>
  Public Function CheckErrorsWarnings() As Boolean

    Dim strPAMError As String
    Dim parAny As SqlClient.SqlParameterCollection
    Dim rdr As DataTableReader
    Dim strMessage As String

    strPAMError = String.Empty

    ' Uses the data access that Save created, so calling this outside Save, before any Save or
    ' after it disposed dac, has no connection to use.
    parAny = dac.ParameterCollection
    parAny.Add("@ID", SqlDbType.Int).Value = MyBase.ID
    parAny.Add("@RoomID", SqlDbType.Int).Value = Me.stcCurrentBooking.RoomID
    parAny.Add("@TimeBookingStart", SqlDbType.DateTime).Value = Me.stcCurrentBooking.TimeBookingStart
    parAny.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = Me.stcCurrentBooking.TimeBookingEnd
    parAny.Add("@StatusID", SqlDbType.Int).Value = Me.stcCurrentBooking.StatusID
    parAny.Add("@SetupTypeID", SqlDbType.Int).Value = Me.stcCurrentBooking.SetupTypeID
    parAny.Add("@SetupCount", SqlDbType.Int).Value = Me.stcCurrentBooking.SetupCount
    parAny.Add("@VCHost", SqlDbType.Bit).Value = Host
    rdr = dac.ExecuteReader("tellera_RES_Booking_CheckErrorsWarnings", parAny)

    ' If the procedure returns no row, the structure keeps its earlier flags and the checks below
    ' use those.
    If rdr.Read Then
      Me.stcCurrentBooking.BuildingClosedDayOne = rdr.Item("BuildingClosedDayOne")
      Me.stcCurrentBooking.BuildingClosedDayTwo = rdr.Item("BuildingClosedDayTwo")
      Me.stcCurrentBooking.RoomIsAvailable = rdr.Item("RoomIsAvailable")
      Me.stcCurrentBooking.SetupTypeNotDefined = rdr.Item("SetupTypeNotDefined")
      Me.stcCurrentBooking.ExceedsSetupCount = rdr.Item("ExceedsSetupCount")
      Me.stcCurrentBooking.ExceedsMinSetupCount = rdr.Item("ExceedsMinSetupCount")
      Me.stcCurrentBooking.MaxSetupCount = rdr.Item("MaxSetupCount")
      Me.stcCurrentBooking.MinSetupCount = rdr.Item("MinSetupCount")
      ' Null hours become the default Date value. They are only compared when the matching
      ' BuildingHoursExist flag is True.
      Me.stcCurrentBooking.BuildingOpenTimeDayOne = Nz(rdr.Item("BuildingOpenTimeDayOne"), #12:00:00 AM#)
      Me.stcCurrentBooking.BuildingCloseTimeDayOne = Nz(rdr.Item("BuildingCloseTimeDayOne"), #12:00:00 AM#)
      Me.stcCurrentBooking.BuildingOpenTimeDayTwo = Nz(rdr.Item("BuildingOpenTimeDayTwo"), #12:00:00 AM#)
      Me.stcCurrentBooking.BuildingCloseTimeDayTwo = Nz(rdr.Item("BuildingCloseTimeDayTwo"), #12:00:00 AM#)
      Me.stcCurrentBooking.BuildingHoursExistDayOne = rdr.Item("BuildingHoursExistDayOne")
      Me.stcCurrentBooking.BuildingHoursExistDayTwo = rdr.Item("BuildingHoursExistDayTwo")
      Me.stcCurrentBooking.Holiday = rdr.Item("Holiday")
      Me.stcCurrentBooking.ExceedsPAMDate = rdr.Item("ExceedsPAMDate")
      Me.stcCurrentBooking.PAMPreviousDate = Nz(rdr.Item("PAMPreviousDate"), Nothing)
      Me.stcCurrentBooking.PAMNextDate = Nz(rdr.Item("PAMNextDate"), Nothing)
      MultipleVCBookings = rdr.Item("MultipleVCBookings")
      ExcludedResources = rdr.Item("ResourceExclusions")
    End If

    rdr.Close()
    rdr = Nothing
    parAny = Nothing

    ' The message is built from whichever limits exist. With both a previous date X and a next
    ' date Y it reads "later than X and prior to Y"; with only Y it reads "prior to Y". The entry
    ' is added with no type argument, unlike the hour and capacity warnings below, and the date
    ' field is selected.
    If Me.stcCurrentBooking.ExceedsPAMDate = True Then
      If Me.stcCurrentBooking.PAMPreviousDate <> Nothing AndAlso Me.stcCurrentBooking.PAMNextDate <> Nothing Then
        strPAMError = "Date must be later than " & Format(Me.stcCurrentBooking.PAMPreviousDate, Variables.TELLERAUser.FormatDateShort) & " and prior to " & Format(Me.stcCurrentBooking.PAMNextDate, Variables.TELLERAUser.FormatDateShort) & "."
      ElseIf Me.stcCurrentBooking.PAMPreviousDate = Nothing AndAlso Me.stcCurrentBooking.PAMNextDate <> Nothing Then
        strPAMError = "Date must be prior to " & Format(Me.stcCurrentBooking.PAMNextDate, Variables.TELLERAUser.FormatDateShort) & "."
      ElseIf Me.stcCurrentBooking.PAMPreviousDate <> Nothing AndAlso Me.stcCurrentBooking.PAMNextDate = Nothing Then
        strPAMError = "Date must be later than " & Format(Me.stcCurrentBooking.PAMPreviousDate, Variables.TELLERAUser.FormatDateShort) & "."
      End If
      MyBase.ErrorList.Add(strPAMError)
      MyBase.SetSelectedField("BookingDate")
    End If

    ' For a booking that starts and ends on the same date, the short message is used. Across two
    ' dates the message names the closed day or days. For example, 22:00 to 02:00 the next day
    ' with only day two closed reads "closed on" the end date.
    If Not Me.StatusTypeID = Constants.StatusType.Hold Then
      If Me.stcCurrentBooking.BuildingClosedDayOne = True OrElse Me.stcCurrentBooking.BuildingClosedDayTwo = True Then
        If DateOnly(Me.stcCurrentBooking.TimeBookingStart) = DateOnly(Me.stcCurrentBooking.TimeBookingEnd) Then
          strMessage = Variables.TELLERASettings.BuildingTitleSingular & " is closed."
        ElseIf Me.stcCurrentBooking.BuildingClosedDayOne = True AndAlso Me.stcCurrentBooking.BuildingClosedDayTwo = True Then
          strMessage = Variables.TELLERASettings.BuildingTitleSingular & " is closed on " & Format(Me.stcCurrentBooking.TimeBookingStart, Variables.TELLERAUser.FormatDateShort) & " and " & Format(Me.stcCurrentBooking.TimeBookingEnd, Variables.TELLERAUser.FormatDateShort) & "."
        ElseIf Me.stcCurrentBooking.BuildingClosedDayOne = True Then
          strMessage = Variables.TELLERASettings.BuildingTitleSingular & " is closed on " & Format(Me.stcCurrentBooking.TimeBookingStart, Variables.TELLERAUser.FormatDateShort) & "."
        ElseIf Me.stcCurrentBooking.BuildingClosedDayTwo = True Then
          strMessage = Variables.TELLERASettings.BuildingTitleSingular & " is closed on " & Format(Me.stcCurrentBooking.TimeBookingEnd, Variables.TELLERAUser.FormatDateShort) & "."
        End If
        MyBase.ErrorList.Add(strMessage)
        MyBase.SetSelectedField("BookingDate")
      End If

      ' Room availability is reported only when the building is open on both days, so a closure
      ' message is not followed by a second room message.
      If Me.stcCurrentBooking.BuildingClosedDayOne = False AndAlso Me.stcCurrentBooking.BuildingClosedDayTwo = False AndAlso Me.stcCurrentBooking.RoomIsAvailable = False Then
        MyBase.ErrorList.Add(Variables.TELLERASettings.RoomTitleSingular & " is not available for the date and times specified.")
        MyBase.SetSelectedField("TimeBookingStart")
      End If

      ' Only one day's hours are checked: day one when it has hours, otherwise day two.
      ' ValidateBuildingHoursOnEventTime chooses between event times and reserved times. These are
      ' whole DateTime comparisons, so they hold only when the procedure returns open and close
      ' times on the booking's own dates. Each hit is added as a warning and selects the offending
      ' time field.
      If Me.stcCurrentBooking.BuildingClosedDayOne = False AndAlso Me.stcCurrentBooking.BuildingClosedDayTwo = False Then
        If Me.stcCurrentBooking.BuildingHoursExistDayOne = True Then
          If Variables.TELLERASettings.ValidateBuildingHoursOnEventTime = True Then ' Validate the check on building hours using just reserved start time or event start time based on flag 
            If Me.stcCurrentBooking.TimeEventStart < Me.stcCurrentBooking.BuildingOpenTimeDayOne Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " opens at " & Format(Me.stcCurrentBooking.BuildingOpenTimeDayOne, Variables.TELLERAUser.FormatTime) & " which is after the Event Start Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeEventStart")
            End If
            If Me.stcCurrentBooking.TimeEventEnd > Me.stcCurrentBooking.BuildingCloseTimeDayOne Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " closes at " & Format(Me.stcCurrentBooking.BuildingCloseTimeDayOne, Variables.TELLERAUser.FormatTime) & " which is prior to the Event End Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeEventEnd")
            End If
          Else
            If Me.stcCurrentBooking.TimeBookingStart < Me.stcCurrentBooking.BuildingOpenTimeDayOne Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " opens at " & Format(Me.stcCurrentBooking.BuildingOpenTimeDayOne, Variables.TELLERAUser.FormatTime) & " which is after the Reserved Start Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeBookingStart")
            End If
            If Me.stcCurrentBooking.TimeBookingEnd > Me.stcCurrentBooking.BuildingCloseTimeDayOne Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " closes at " & Format(Me.stcCurrentBooking.BuildingCloseTimeDayOne, Variables.TELLERAUser.FormatTime) & " which is prior to the Reserved End Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeBookingEnd")
            End If
          End If
        ElseIf Me.stcCurrentBooking.BuildingHoursExistDayTwo = True Then
          ' Day-two messages also print a date, and the date shown is that of the end time.
          If Variables.TELLERASettings.ValidateBuildingHoursOnEventTime = True Then ' Validate the check on building hours using just reserved start time or event start time based on flag
            If Me.stcCurrentBooking.TimeEventStart < Me.stcCurrentBooking.BuildingOpenTimeDayTwo Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " opens at " & Format(Me.stcCurrentBooking.BuildingOpenTimeDayTwo, Variables.TELLERAUser.FormatTime) & " on " & Format(Me.stcCurrentBooking.TimeEventEnd, Variables.TELLERAUser.FormatDateShort) & " which is after the Event Start Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeEventStart")
            End If
            If Me.stcCurrentBooking.TimeEventEnd > Me.stcCurrentBooking.BuildingCloseTimeDayTwo Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " closes at " & Format(Me.stcCurrentBooking.BuildingCloseTimeDayTwo, Variables.TELLERAUser.FormatTime) & " on " & Format(Me.stcCurrentBooking.TimeEventEnd, Variables.TELLERAUser.FormatDateShort) & " which is prior to the Event End Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeEventEnd")
            End If
          Else
            If Me.stcCurrentBooking.TimeBookingStart < Me.stcCurrentBooking.BuildingOpenTimeDayTwo Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " opens at " & Format(Me.stcCurrentBooking.BuildingOpenTimeDayTwo, Variables.TELLERAUser.FormatTime) & " on " & Format(Me.stcCurrentBooking.TimeBookingEnd, Variables.TELLERAUser.FormatDateShort) & " which is after the Reserved Start Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeBookingStart")
            End If
            If Me.stcCurrentBooking.TimeBookingEnd > Me.stcCurrentBooking.BuildingCloseTimeDayTwo Then
              MyBase.ErrorList.Add("The " & Variables.TELLERASettings.BuildingTitleSingular & " closes at " & Format(Me.stcCurrentBooking.BuildingCloseTimeDayTwo, Variables.TELLERAUser.FormatTime) & " on " & Format(Me.stcCurrentBooking.TimeBookingEnd, Variables.TELLERAUser.FormatDateShort) & " which is prior to the Reserved End Time.", ErrorList.Type.Warning)
              MyBase.SetSelectedField("TimeBookingEnd")
            End If
          End If
        End If
      End If

      If Me.stcCurrentBooking.SetupTypeNotDefined = True Then
        MyBase.ErrorList.Add("Setup Type is not defined for this " & Variables.TELLERASettings.RoomTitleSingular & ".", ErrorList.Type.Warning)
        MyBase.SetSelectedField("SetupTypeID")
      End If

      If Me.stcCurrentBooking.ExceedsSetupCount = True Then
        MyBase.ErrorList.Add("Setup Count exceeds the defined capacity of " & CStr(Me.stcCurrentBooking.MaxSetupCount) & " for this " & Variables.TELLERASettings.RoomTitleSingular & ".", ErrorList.Type.Warning)
        MyBase.SetSelectedField("SetupCount")
      End If

      If Me.stcCurrentBooking.ExceedsMinSetupCount = True Then
        MyBase.ErrorList.Add("Setup Count is below the minimum capacity of " & CStr(Me.stcCurrentBooking.MinSetupCount) & " for this " & Variables.TELLERASettings.RoomTitleSingular & ".", ErrorList.Type.Warning)
        MyBase.SetSelectedField("SetupCount")
      End If

      If Me.ExcludedResources = True Then
        MyBase.ErrorList.Add("Booking Detail Resources exist that are not compatible with the " & Variables.TELLERASettings.RoomTitleSingular & ".", ErrorList.Type.Warning)
        MyBase.SetSelectedField("RoomID")
      End If

      If Me.blnCriticalInformationChanged = True Then
        MyBase.ErrorList.Add("Critical booking information has changed.", ErrorList.Type.Warning)
        MyBase.SetSelectedField("BookingDate")
      End If

      ' When nothing blocking was found (open both days, room available, date within the related
      ' limits), the list switches to warning type and ends with the proceed question. Otherwise
      ' the list keeps its existing type.
      If Me.stcCurrentBooking.BuildingClosedDayOne = False AndAlso Me.stcCurrentBooking.BuildingClosedDayTwo = False AndAlso Me.stcCurrentBooking.RoomIsAvailable = True AndAlso Me.stcCurrentBooking.ExceedsPAMDate = False Then
        MyBase.ErrorList.ErrorType = ErrorList.Type.Warning
        MyBase.ErrorList.WarningMessage = "Do you still wish to proceed?"
      End If
    Else
      If Me.blnCriticalInformationChanged = True Then
        MyBase.ErrorList.Add("Critical booking information has changed.", ErrorList.Type.Warning)
        MyBase.SetSelectedField("BookingDate")
      End If
    End If

    ' After the list is shown, IgnoreWarnings decides whether the save goes on; when it is False
    ' the method stops here without writing.
    If MyBase.ErrorList.ErrorsExist = True Then
      MyBase.ErrorList.Show()
      If MyBase.ErrorList.IgnoreWarnings = False Then
        Return False
      End If
    End If

    ' Yes and No both continue, setting UpdateRelatedVCHosts to match. Cancel clears it and aborts
    ' the save. The prompt is a modal message box, so this path needs an interactive desktop
    ' session.
    If MultipleVCBookings Then
      Select Case MessageBox.Show("Do you want to update the VC Host on related/recurring Bookings?", "VC Host", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Case Windows.Forms.DialogResult.Yes
          UpdateRelatedVCHosts = True
        Case Windows.Forms.DialogResult.No
          UpdateRelatedVCHosts = False
        Case Windows.Forms.DialogResult.Cancel
          UpdateRelatedVCHosts = False
          Return False
      End Select
    End If

    Return True

  End Function

  ''' <summary>
  ''' Reads one booking by ID into the structure and into the base object's audit fields. It also
  ''' fetches the procedure's schema into MyBase.Columns, which Validated walks later. If no row
  ''' comes back, only the schema is set and the structure keeps whatever it held before.
  ''' </summary>
  Public Overloads Overrides Sub Load(ByVal intBookingID As Integer)

    Dim parAny As SqlClient.SqlParameterCollection
    Dim rdr As DataTableReader

    dac = New DataAccessComponent
    parAny = dac.ParameterCollection
    parAny.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
    parAny.Add("@ID", SqlDbType.Int).Value = intBookingID
    parAny.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

    ' The reader and the schema call both use this parameter collection, so both run the load edit
    ' type for this booking and user.
    rdr = dac.ExecuteReader(MyBase.StoredProcedure, parAny)
    MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, parAny)

    If rdr.Read Then
      MyBase.ID = rdr.Item("ID")
      Me.stcCurrentBooking.ReservationID = rdr.Item("ReservationID")
      ' The date comes from the reserved start, so BookingDate holds a full date and time until
      ' SetTimes is applied.
      Me.stcCurrentBooking.BookingDate = rdr.Item("TimeBookingStart")
      Me.stcCurrentBooking.TimeBookingStart = rdr.Item("TimeBookingStart")
      Me.stcCurrentBooking.TimeBookingEnd = rdr.Item("TimeBookingEnd")
      Me.stcCurrentBooking.TimeEventStart = rdr.Item("TimeEventStart")
      Me.stcCurrentBooking.TimeEventEnd = rdr.Item("TimeEventEnd")
      Me.stcCurrentBooking.RoomID = rdr.Item("RoomID")
      Me.stcCurrentBooking.Room = Nz(rdr.Item("Room"), String.Empty)
      Me.stcCurrentBooking.RoomCode = Nz(rdr.Item("RoomCode"), String.Empty)
      Me.stcCurrentBooking.TempRoomDescription = Nz(rdr.Item("TempRoomDescription"), String.Empty)
      Me.stcCurrentBooking.RoomType = rdr.Item("RoomType")
      Me.stcCurrentBooking.StatusID = rdr.Item("StatusID")
      Me.stcCurrentBooking.StatusTypeID = rdr.Item("StatusTypeID")
      Me.stcCurrentBooking.StatusDate = Nz(rdr.Item("StatusDate"), #12:00:00 AM#)
      Me.stcCurrentBooking.EventName = Nz(rdr.Item("EventName"), String.Empty)
      Me.strInitialEventName = Me.stcCurrentBooking.EventName
      Me.stcCurrentBooking.EventTypeID = rdr.Item("EventTypeID")
      Me.stcCurrentBooking.SetupTypeID = rdr.Item("SetupTypeID")
      Me.stcCurrentBooking.SetupCount = rdr.Item("SetupCount")
      Me.stcCurrentBooking.ActualAttendance = rdr.Item("ActualAttendance")
      Me.stcCurrentBooking.CancelBy = Nz(rdr.Item("CancelBy"), String.Empty)
      Me.stcCurrentBooking.CancelReason = Nz(rdr.Item("CancelReason"), String.Empty)
      Me.stcCurrentBooking.CancelDate = Nz(rdr.Item("CancelDate"), #12:00:00 AM#)
      Me.stcCurrentBooking.CancelReasonID = rdr.Item("CancelReasonID")
      Me.stcCurrentBooking.CancelReasonDescription = rdr.Item("CancelReasonDescription")
      Me.stcCurrentBooking.BuildingID = rdr.Item("BuildingID")
      Me.stcCurrentBooking.Building = rdr.Item("Building")
      Me.stcCurrentBooking.BuildingCode = Nz(rdr.Item("BuildingCode"), String.Empty)
      Me.stcCurrentBooking.BuildingOpenTimeDayOne = Nz(rdr.Item("BuildingOpenTimeDayOne"), #12:00:00 AM#)
      Me.stcCurrentBooking.BuildingCloseTimeDayOne = Nz(rdr.Item("BuildingCloseTimeDayOne"), #12:00:00 AM#)
      Me.stcCurrentBooking.BuildingOpenTimeDayTwo = Nz(rdr.Item("BuildingOpenTimeDayTwo"), #12:00:00 AM#)
      Me.stcCurrentBooking.BuildingCloseTimeDayTwo = Nz(rdr.Item("BuildingCloseTimeDayTwo"), #12:00:00 AM#)
      Me.stcCurrentBooking.Holiday = Nz(rdr.Item("Holiday"), String.Empty)
      Me.stcCurrentBooking.ServiceOrdersExist = rdr.Item("ServiceOrdersExist")
      Me.stcCurrentBooking.Invoiced = rdr.Item("Invoiced")
      Me.stcCurrentBooking.BuildingHoursExistDayOne = rdr.Item("BuildingHoursExistDayOne")
      Me.stcCurrentBooking.BuildingHoursExistDayTwo = rdr.Item("BuildingHoursExistDayTwo")
      Me.stcCurrentBooking.BuildingClosedDayOne = rdr.Item("BuildingClosedDayOne")
      Me.stcCurrentBooking.BuildingClosedDayTwo = rdr.Item("BuildingClosedDayTwo")
      Me.stcCurrentBooking.RoomIsAvailable = rdr.Item("RoomIsAvailable")
      ' Audit dates are stored as strings already formatted in the user's short date-time format.
      MyBase.DateAdded = Format(rdr.Item("DateAdded"), Variables.TELLERAUser.FormatDateTimeShort)
      MyBase.AddedBy = rdr.Item("AddedBy")
      MyBase.DateChanged = Format(rdr.Item("DateChanged"), Variables.TELLERAUser.FormatDateTimeShort)
      MyBase.ChangedBy = rdr.Item("ChangedBy")
      MyBase.ChangeCounter = rdr.Item("ChangeCounter")
      Me.stcCurrentBooking.PAMID = Nz(rdr.Item("PAMID"), String.Empty)
      Me.stcCurrentBooking.MultiLocationPAM = rdr.Item("MultiLocationPAM")
      Me.stcCurrentBooking.MultiLocationPAMNoAccess = rdr.Item("MultiLocationPAMNoAccess")
      Me.stcCurrentBooking.WebUserID = rdr.Item("WebUserID")
      Me.stcCurrentBooking.CalendarUID = Nz(rdr.Item("CalendarUID"), String.Empty)
      ' The event times are copied twice: once into the editable fields and once into these fixed
      ' copies, which Save compares against.
      Me.stcCurrentBooking.OriginalTimeEventStart = rdr.Item("TimeEventStart")
      Me.stcCurrentBooking.OriginalTimeEventEnd = rdr.Item("TimeEventEnd")
      Me.stcCurrentBooking.OriginalTimeEventStartGMT = rdr.Item("TimeEventStartGMT")
      Me.stcCurrentBooking.GMTEndTime = rdr.Item("GMTEndTime")
      Me.stcCurrentBooking.GMTStartTime = rdr.Item("GMTStartTime")
      RegistrationURL = Nz(rdr.Item("RegistrationURL"), String.Empty)
      VideoConference = rdr.Item("VideoConference")
      Host = rdr.Item("VCHost")
      ' At or above the patch number threshold the flag is read from its own column. Below it, the
      ' flag is inferred from a non-empty PAMID.
      If DataAccessComponent.PatchNumber >= 201705190 Then
        OutlookBooking = CBool(rdr.Item("OutlookBooking"))
      Else
        OutlookBooking = (Me.stcCurrentBooking.PAMID <> String.Empty)
      End If
    End If

    rdr.Close()

    ' Baselines are captured only for bookings with a PAMID, matching Save's condition for using
    ' them.
    If Not Me.stcCurrentBooking.PAMID = String.Empty Then
      Me.intInitialRoomID = Me.stcCurrentBooking.RoomID
      Me.strInitialTempRoomDescription = Me.stcCurrentBooking.TempRoomDescription
      Me.intInitialStatusTypeID = Me.stcCurrentBooking.StatusTypeID
    End If

    dac.Dispose()
    dac = Nothing
    parAny = Nothing
    rdr = Nothing

  End Sub

  ''' <summary>
  ''' The parameterless Save runs full validation and the warning checks, and puts the times on
  ''' BookingDate.
  ''' </summary>
  Public Overrides Function Save() As Boolean
    Return Save(False, False)
  End Function

  Public Overloads Function Save(ByVal blnIgnoreWarnings As Boolean) As Boolean
    Return Save(blnIgnoreWarnings, False)
  End Function

  ''' <summary>
  ''' Order of work: Validated, then CheckErrorsWarnings unless blnIgnoreWarnings, then the write,
  ''' the room sync and the calendar update. It returns False without writing when validation or the
  ''' checks fail, and throws when the write reports failure. Otherwise it returns True, even if the
  ''' calendar update fails, because UpdateCalendarPlatform catches its own exceptions.
  ''' </summary>
  Public Overloads Function Save(ByVal blnIgnoreWarnings As Boolean, ByVal blnIgnoreTimeValidation As Boolean) As Boolean

    Dim parAny As SqlClient.SqlParameterCollection
    Dim rdr As DataTableReader
    Dim intSuccess, intRoomIsAvailable, intPAMBookingConflict As Integer
    Dim dsBookingRooms As DataSet
    Dim intERSLimit As Integer
    Dim blnExchangerEnabledTELLERA_KEY As Boolean
    Dim blnSendPAM, blnUpdatePAM, blnUpdatePAMTimes, blnDeletePAM As Boolean
    Dim blnNoUpdate As Boolean
    Dim blnResourceChanges As Boolean
    Dim objWebUser As TELLERA.Configuration.WebUser
    Dim dsServiceOrders As DataSet

    dac = New DataAccessComponent(True)

    parAny = dac.ParameterCollection
    ' Must be set before Validated. False lets SetTimes put the times on BookingDate. True skips
    ' that and keeps the times as already combined, while Validated's range checks still run.
    Me.blnTimesSet = blnIgnoreTimeValidation
    Me.blnFieldsValidated = Me.Validated

    If Me.blnFieldsValidated = False Then

      dac.Dispose()
      dac = Nothing
      Return False

    ElseIf blnIgnoreWarnings = False AndAlso Me.CheckErrorsWarnings = False Then

      dac.Dispose()
      dac = Nothing
      Return False

    Else

      parAny.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Save
      parAny.Add("@ID", SqlDbType.Int).Value = MyBase.ID
      parAny.Add("@ReservationID", SqlDbType.Int).Value = Me.stcCurrentBooking.ReservationID
      parAny.Add("@TimeBookingStart", SqlDbType.DateTime).Value = Me.stcCurrentBooking.TimeBookingStart
      parAny.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = Me.stcCurrentBooking.TimeBookingEnd
      parAny.Add("@TimeEventStart", SqlDbType.DateTime).Value = Me.stcCurrentBooking.TimeEventStart
      parAny.Add("@TimeEventEnd", SqlDbType.DateTime).Value = Me.stcCurrentBooking.TimeEventEnd
      parAny.Add("@RoomID", SqlDbType.Int).Value = Me.stcCurrentBooking.RoomID
      parAny.Add("@TempRoomDescription", SqlDbType.NVarChar).Value = Me.stcCurrentBooking.TempRoomDescription

      parAny.Add("@StatusID", SqlDbType.Int).Value = Me.stcCurrentBooking.StatusID
      ' An unset status date (the default Date value, which #12:00:00 AM# also denotes) is sent as
      ' null. That null is DBNull.Value normally and Nothing when UseAppFacadeUrl is on; the
      ' cancel date below follows the same rule.
      If Me.stcCurrentBooking.StatusDate = Nothing OrElse Me.stcCurrentBooking.StatusDate = #12:00:00 AM# Then
        If DataAccessComponent.UseAppFacadeUrl Then
          parAny.Add("@StatusDate", SqlDbType.DateTime).Value = Nothing
        Else
          parAny.Add("@StatusDate", SqlDbType.DateTime).Value = DBNull.Value
        End If
      Else
        parAny.Add("@StatusDate", SqlDbType.DateTime).Value = Me.stcCurrentBooking.StatusDate
      End If

      parAny.Add("@EventName", SqlDbType.NVarChar).Value = Me.stcCurrentBooking.EventName
      parAny.Add("@EventTypeID", SqlDbType.Int).Value = Me.stcCurrentBooking.EventTypeID
      parAny.Add("@SetupTypeID", SqlDbType.Int).Value = Me.stcCurrentBooking.SetupTypeID
      parAny.Add("@SetupCount", SqlDbType.Int).Value = Me.stcCurrentBooking.SetupCount
      parAny.Add("@ActualAttendance", SqlDbType.Int).Value = Me.stcCurrentBooking.ActualAttendance
      parAny.Add("@CancelBy", SqlDbType.NVarChar).Value = Me.stcCurrentBooking.CancelBy
      parAny.Add("@CancelReason", SqlDbType.NVarChar).Value = Me.stcCurrentBooking.CancelReason
      parAny.Add("@CancelReasonID", SqlDbType.Int).Value = Me.stcCurrentBooking.CancelReasonID
      If Me.stcCurrentBooking.CancelDate = Nothing OrElse Me.stcCurrentBooking.CancelDate = #12:00:00 AM# Then
        If DataAccessComponent.UseAppFacadeUrl Then
          parAny.Add("@CancelDate", SqlDbType.DateTime).Value = Nothing
        Else
          parAny.Add("@CancelDate", SqlDbType.DateTime).Value = DBNull.Value
        End If
      Else
        parAny.Add("@CancelDate", SqlDbType.DateTime).Value = Me.stcCurrentBooking.CancelDate
      End If

      parAny.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
      ' The counter read by Load goes back with the save. A zero Success result with the room
      ' available and no related conflict is reported as another user's change.
      parAny.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
      parAny.Add("@UpdateReservationStatus", SqlDbType.Bit).Value = Me.blnUpdateReservationStatus
      parAny.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
      parAny.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.TELLERA
      parAny.Add("@RegistrationURL", SqlDbType.NVarChar).Value = RegistrationURL
      parAny.Add("@Host", SqlDbType.Bit).Value = Host
      parAny.Add("@UpdateRelatedVCHosts", SqlDbType.Bit).Value = UpdateRelatedVCHosts

      ' Only clock times are compared, so moving the booking to another date at the same times
      ' does not prompt. For example, 09:00–10:00 changed to 09:30–10:00 prompts when adjustable
      ' service orders exist. The prompt has only Yes and No, so any answer but No adds the flag
      ' and the service order list.
      If Variables.TELLERASettings.AutoAdjustServiceOrderTimes AndAlso (TimeOnly(Me.stcCurrentBooking.TimeEventStart) <> TimeOnly(Me.stcCurrentBooking.OriginalTimeEventStart) OrElse
                                                          TimeOnly(Me.stcCurrentBooking.TimeEventEnd) <> TimeOnly(Me.stcCurrentBooking.OriginalTimeEventEnd)) Then
        Dim parServiceOrders As SqlClient.SqlParameterCollection = dac.ParameterCollection
        parServiceOrders.Add("@BookingID", SqlDbType.Int).Value = MyBase.ID
        parServiceOrders.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
        dsServiceOrders = dac.RetrieveDataset("tellera_RES_AdjustableServiceOrders", parServiceOrders)

        If dsServiceOrders.Tables(0).Rows.Count > 0 Then
          If MessageBox.Show("Event Time has changed and this Booking has " & CStr(dsServiceOrders.Tables(0).Rows.Count) & " Service Order(s). Do you want Service Time(s) automatically adjusted?", "Adjust Service Order Time(s)", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.No Then
            parAny.Add("@AutoAdjustServiceOrderTimes", SqlDbType.Bit).Value = True
            dsServiceOrders.DataSetName = "ServiceOrders"
            ' Mapping every column to an attribute makes GetXml write each service order as one
            ' element with its values as attributes, under a root element named ServiceOrders.
            For Each dc As DataColumn In dsServiceOrders.Tables(0).Columns
              dc.ColumnMapping = MappingType.Attribute
            Next
            parAny.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = dsServiceOrders.GetXml
            Me.blnAutoAdjustedServiceOrders = True
          End If
        End If
      End If

      ' If the procedure returns no row, intSuccess stays 0 and the failure branch below runs.
      rdr = dac.ExecuteReader(MyBase.StoredProcedure, parAny)
      If rdr.Read Then
        intSuccess = rdr.Item("Success")
        intRoomIsAvailable = rdr.Item("RoomIsAvailable")
        intPAMBookingConflict = rdr.Item("PAMBookingConflict")
        Me.stcCurrentBooking.TimeEventStartGMT = rdr.Item("TimeEventStartGMT")
        Me.stcCurrentBooking.TimeEventEndGMT = rdr.Item("TimeEventEndGMT")
        Me.intMultiLocationPAMLastBookingID = rdr.Item("MultiLocationPAMLastBookingID")
        rdr.Close()
      End If

      ' Failure causes are tested in order: room unavailable, then a related booking conflict, and
      ' otherwise a concurrent change. Only the concurrent-change case marks the base object
      ' Invalid. The data access is released before any of these throws.
      If intSuccess = 0 Then
        dac.Dispose()
        dac = Nothing
        parAny = Nothing
        rdr = Nothing

        If intRoomIsAvailable = 0 Then
          Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " is not available.", Variables.TELLERAException)
        ElseIf intPAMBookingConflict <> 0 Then
          Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " is not available on a related Booking during the selected Event Times.", Variables.TELLERAException)
        End If

        MyBase.Invalid = True
        Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
      Else

        ' The room sync runs only when PAMID is non-empty, the sync limit is above zero and the
        ' patch number meets the threshold. It sends one row pairing this booking with the room it
        ' had at Load. It reuses parAny after Clear, because the edit parameters are no longer
        ' needed.
        intERSLimit = Variables.TELLERASettings.ExchangeRoomSyncLimit
        blnExchangerEnabledTELLERA_KEY = Not String.IsNullOrEmpty(Me.PAMID) AndAlso intERSLimit > 0 AndAlso DataAccessComponent.PatchNumber >= 201706011

        dsBookingRooms = Nothing
        If blnExchangerEnabledTELLERA_KEY Then
          dsBookingRooms = Me.GetBookingRoomsDataSet
          Dim drBookingRooms As DataRow = dsBookingRooms.Tables(0).NewRow
          drBookingRooms.Item("BookingID") = Me.ID
          drBookingRooms.Item("OriginalRoomID") = intInitialRoomID
          dsBookingRooms.Tables(0).Rows.Add(drBookingRooms)

          parAny.Clear()
          parAny.Add("@BookingRooms", SqlDbType.Xml).Value = dsBookingRooms.GetXml
          parAny.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
          parAny.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.TELLERA
          dac.Execute("tellera_RES_ServiceOrders_AddRemoveERS", parAny)
        End If

        dac.Dispose()
        dac = Nothing
        parAny = Nothing
        rdr = Nothing
      End If

      ' With no PAMID there is nothing to update. Room or temporary description changes, event
      ' start or end changes (date included), a move from a non-Hold status type to Hold, or a
      ' status type change while StatusID is 2 each count. So does an event name different from
      ' its baseline. Any of these sends the calendar update.
      blnNoUpdate = (Me.stcCurrentBooking.PAMID = String.Empty)
      blnUpdatePAM = (Me.stcCurrentBooking.RoomID <> intInitialRoomID) OrElse (Me.stcCurrentBooking.TempRoomDescription <> Me.strInitialTempRoomDescription)
      blnUpdatePAMTimes = (Me.stcCurrentBooking.TimeEventStart <> Me.stcCurrentBooking.OriginalTimeEventStart) OrElse (Me.stcCurrentBooking.TimeEventEnd <> Me.stcCurrentBooking.OriginalTimeEventEnd)
      blnDeletePAM = (Me.stcCurrentBooking.StatusTypeID <> intInitialStatusTypeID) AndAlso (intInitialStatusTypeID <> Constants.StatusType.Hold) AndAlso (Me.stcCurrentBooking.StatusTypeID = Constants.StatusType.Hold)

      blnSendPAM = (Me.stcCurrentBooking.StatusTypeID <> intInitialStatusTypeID) AndAlso (Me.stcCurrentBooking.StatusID = 2)
      blnResourceChanges = (blnUpdatePAM OrElse blnUpdatePAMTimes OrElse blnSendPAM OrElse blnDeletePAM OrElse Not strInitialEventName = Me.stcCurrentBooking.EventName)

      ' The web user loaded from the booking's WebUserID supplies the address and path for the
      ' calendar update.
      objWebUser = New TELLERA.Configuration.WebUser

      If Not blnNoUpdate AndAlso blnResourceChanges Then
        objWebUser.Load(Me.stcCurrentBooking.WebUserID)
        UpdateCalendarPlatform(objWebUser.EmailAddress, objWebUser.CustomPAMPath)
      End If

      Return True
    End If

  End Function

  ''' <summary>
  ''' Returns an empty one-table set whose columns map to attributes. After one row is added, GetXml
  ''' gives &lt;Data&gt;&lt;BookingRooms BookingID="57" OriginalRoomID="12" /&gt;&lt;/Data&gt; for
  ''' booking 57 loaded in room 12.
  ''' </summary>
  Private Function GetBookingRoomsDataSet() As DataSet
    Dim ds As New DataSet("Data")
    ds.Tables.Add("BookingRooms")
    ds.Tables(0).Columns.Add("BookingID", System.Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
    ds.Tables(0).Columns.Add("OriginalRoomID", System.Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
    Return ds
  End Function

  ''' <summary>
  ''' Fills a PAMUpdate with the item identifiers, the local and GMT event times and a room text,
  ''' then calls Update with four flags and the event name. Exceptions go to ErrorHandler, so a
  ''' calendar failure never reaches Save's caller.
  ''' </summary>
  Private Sub UpdateCalendarPlatform(ByVal strEmailAddress As String, ByVal strCustomPAMPath As String)

    Try

      Dim objPAMUpdate As New PAMUpdate

      objPAMUpdate.EmailAddress = strEmailAddress
      objPAMUpdate.CustomPAMPath = strCustomPAMPath
      objPAMUpdate.PAMID = Me.stcCurrentBooking.PAMID
      objPAMUpdate.CalendarUID = Me.stcCurrentBooking.CalendarUID

      objPAMUpdate.ReservationID = Me.stcCurrentBooking.ReservationID
      objPAMUpdate.OriginalGMTStartDateTime = Me.stcCurrentBooking.OriginalTimeEventStartGMT
      objPAMUpdate.GMTStartDateTime = Me.stcCurrentBooking.TimeEventStartGMT
      objPAMUpdate.GMTEndDateTime = Me.stcCurrentBooking.TimeEventEndGMT
      objPAMUpdate.StartDateTime = Me.stcCurrentBooking.TimeEventStart
      objPAMUpdate.EndDateTime = Me.stcCurrentBooking.TimeEventEnd

      ' Room text for a multi-location item: all locations when no last booking ID came back,
      ' otherwise that booking's building and room, preferring its temporary description. A
      ' single-location item uses this booking's room, or the temporary description when the
      ' override is set.
      If Me.stcCurrentBooking.MultiLocationPAM Then
        If Me.intMultiLocationPAMLastBookingID = 0 Then
          objPAMUpdate.Room = Functions.GetPAMLocations(MyBase.ID)
        Else
          Dim objBooking As New Booking
          objBooking.Load(Me.intMultiLocationPAMLastBookingID)
          If objBooking.TempRoomDescription <> String.Empty Then
            objPAMUpdate.Room = PAMRoom(objBooking.Building, objBooking.BuildingCode, objBooking.TempRoomDescription, objBooking.TempRoomDescription)
          Else
            objPAMUpdate.Room = PAMRoom(objBooking.Building, objBooking.BuildingCode, objBooking.RoomCode, objBooking.Room)
          End If
        End If
      ElseIf Me.blnOverrideDescriptionRoom = True Then
        objPAMUpdate.Room = PAMRoom(Me.stcCurrentBooking.Building, Me.stcCurrentBooking.BuildingCode, Me.stcCurrentBooking.TempRoomDescription, Me.stcCurrentBooking.TempRoomDescription)
      Else
        objPAMUpdate.Room = PAMRoom(Me.stcCurrentBooking.Building, Me.stcCurrentBooking.BuildingCode, Me.stcCurrentBooking.RoomCode, Me.stcCurrentBooking.Room)
      End If

      ' The first flag is a move from non-Hold into Hold for a single-location item. The second is
      ' True when the booking is not Hold and either the room changed or it is multi-location, and
      ' also for a multi-location item moving into Hold. The third is event times changed while
      ' not Hold. The fourth matches Save's status condition. For example, a single-location
      ' booking moved from room 12 to 15 at the same times and status gives False, True, False,
      ' False.
      objPAMUpdate.Update(Me.stcCurrentBooking.StatusTypeID <> intInitialStatusTypeID AndAlso (intInitialStatusTypeID <> Constants.StatusType.Hold) AndAlso Me.stcCurrentBooking.StatusTypeID = Constants.StatusType.Hold AndAlso (Not Me.stcCurrentBooking.MultiLocationPAM),
                          Not (((Me.stcCurrentBooking.RoomID = intInitialRoomID) OrElse (Me.stcCurrentBooking.StatusTypeID = Constants.StatusType.Hold)) AndAlso
                               ((Not Me.stcCurrentBooking.MultiLocationPAM) OrElse (Me.stcCurrentBooking.StatusTypeID = Constants.StatusType.Hold))) OrElse
                          (Me.stcCurrentBooking.MultiLocationPAM AndAlso Not Me.stcCurrentBooking.StatusTypeID = intInitialStatusTypeID AndAlso Not intInitialStatusTypeID = Constants.StatusType.Hold AndAlso Me.stcCurrentBooking.StatusTypeID = Constants.StatusType.Hold),
                          Not ((Me.stcCurrentBooking.TimeEventStart = Me.stcCurrentBooking.OriginalTimeEventStart AndAlso
                                Me.stcCurrentBooking.TimeEventEnd = Me.stcCurrentBooking.OriginalTimeEventEnd) OrElse
                               Me.stcCurrentBooking.StatusTypeID = Constants.StatusType.Hold),
                          Me.stcCurrentBooking.StatusID = 2 AndAlso Me.intInitialStatusTypeID <> Me.stcCurrentBooking.StatusTypeID, Me.stcCurrentBooking.EventName)

    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Applies BookingDate to all four times through CombineDateTime, then pushes times that fall
  ''' before the reserved start onto the next day. The blnTimesSet guard stops a second call from
  ''' shifting them again.
  ''' </summary>
  Public Sub SetTimes()

    If Me.blnTimesSet = False Then
      Me.stcCurrentBooking.TimeBookingStart = CombineDateTime(Me.stcCurrentBooking.BookingDate, Me.stcCurrentBooking.TimeBookingStart)
      Me.stcCurrentBooking.TimeBookingEnd = CombineDateTime(Me.stcCurrentBooking.BookingDate, Me.stcCurrentBooking.TimeBookingEnd)
      Me.stcCurrentBooking.TimeEventStart = CombineDateTime(Me.stcCurrentBooking.BookingDate, Me.stcCurrentBooking.TimeEventStart)
      Me.stcCurrentBooking.TimeEventEnd = CombineDateTime(Me.stcCurrentBooking.BookingDate, Me.stcCurrentBooking.TimeEventEnd)

      ' A reserved end not after the reserved start means an overnight booking. For example, 22:00
      ' to 02:00 moves the end 1440 minutes (one day) later, giving 02:00 on the following day.
      If Me.stcCurrentBooking.TimeBookingEnd <= Me.stcCurrentBooking.TimeBookingStart Then
        Me.stcCurrentBooking.TimeBookingEnd = DateAdd(DateInterval.Minute, 1440, Me.stcCurrentBooking.TimeBookingEnd)
      End If

      ' Continuing the example, an event from 23:00 to 01:00 keeps its 23:00 start, and its 01:00
      ' end is not after 22:00, so it moves to the following day. An event start of 21:00 would
      ' instead move to 21:00 on the following day.
      If Me.stcCurrentBooking.TimeEventStart < Me.stcCurrentBooking.TimeBookingStart Then
        Me.stcCurrentBooking.TimeEventStart = DateAdd(DateInterval.Minute, 1440, Me.stcCurrentBooking.TimeEventStart)
      End If

      If Me.stcCurrentBooking.TimeEventEnd <= Me.stcCurrentBooking.TimeBookingStart Then
        Me.stcCurrentBooking.TimeEventEnd = DateAdd(DateInterval.Minute, 1440, Me.stcCurrentBooking.TimeEventEnd)
      End If

      Me.blnTimesSet = True
    End If

  End Sub

  ''' <summary>
  ''' The single-argument Delete always asks the user to confirm first.
  ''' </summary>
  Public Overloads Overrides Function Delete(ByVal intBookingID As Integer) As Boolean
    Return Delete(intBookingID, False)
  End Function

  ''' <summary>
  ''' Deletes the given booking ID, which need not be the loaded one. Entries already in the error
  ''' list block the delete and are shown instead. blnForceDelete skips the confirmation, and a zero
  ''' result from the procedure throws.
  ''' </summary>
  Public Overloads Function Delete(ByVal intBookingID As Integer, ByVal blnForceDelete As Boolean) As Boolean

    Dim parAny As SqlClient.SqlParameterCollection
    Dim intSuccess As Integer

    dac = New DataAccessComponent(True)
    parAny = dac.ParameterCollection

    MyBase.ErrorList.ErrorType = ErrorList.Type.Message

    If MyBase.ErrorList.ErrorsExist = True Then
      MyBase.ErrorList.Show()
    Else
      If blnForceDelete = True OrElse Messages.VerifyDelete(MyBase.Name) = True Then
        parAny.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
        parAny.Add("@ID", SqlDbType.Int).Value = intBookingID
        parAny.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
        intSuccess = dac.Execute(MyBase.StoredProcedure, parAny)
        dac.Dispose()
        dac = Nothing

        If intSuccess = 0 Then
          Throw New Exception("Delete operation failed.", Variables.TELLERAException)
        End If

        Return True
      End If
    End If

    dac.Dispose()
    dac = Nothing

  End Function

  ''' <summary>
  ''' Runs base validation first, then applies SetTimes only when all four times are set (not the
  ''' default value). Then it applies each column's rule, in schema order, to the rows Load fetched.
  ''' Any errors from any stage show the list and return False.
  ''' </summary>
  Public Overrides Function Validated() As Boolean

    MyBase.Validated()

    If Me.stcCurrentBooking.TimeBookingStart <> #12:00:00 AM# AndAlso
       Me.stcCurrentBooking.TimeBookingEnd <> #12:00:00 AM# AndAlso
       Me.stcCurrentBooking.TimeEventStart <> #12:00:00 AM# AndAlso
       Me.stcCurrentBooking.TimeEventEnd <> #12:00:00 AM# Then
      Me.SetTimes()
    End If

    ' The schema rows come from Load, so validation does nothing per column before a Load. For
    ' several fields, whether the field is required comes from the column's AllowDBNull.
    For Each drValidation As DataRow In MyBase.Columns.Rows

      Select Case drValidation("ColumnName").ToString

        Case "TimeBookingStart"
          ' The booking date is checked here because BookingDate has no schema column of its own
          ' and is loaded from this one. A locked date adds an error naming the lock date.
          Globals.Functions.ValidateFieldDate(Me.stcCurrentBooking.BookingDate, "Date", Not drValidation.Item("AllowDBNull"), ErrorList)
          Globals.Functions.ValidateFieldTime(Me.stcCurrentBooking.TimeBookingStart, "Reserved Start Time", Not drValidation.Item("AllowDBNull"), ErrorList)
          If Globals.Functions.DateIsLocked(Me.stcCurrentBooking.BookingDate) = True Then
            MyBase.ErrorList.Add("Date cannot be prior to " & CStr(Globals.Functions.BookingLockDate) & ".")
          End If
          If Me.stcCurrentBooking.BookingDate = #12:00:00 AM# OrElse Globals.Functions.DateIsLocked(Me.stcCurrentBooking.BookingDate) = True Then
            MyBase.SetSelectedField("BookingDate")
          End If

        Case "TimeBookingEnd"
          Globals.Functions.ValidateFieldTime(Me.stcCurrentBooking.TimeBookingEnd, "Reserved End Time", Not drValidation.Item("AllowDBNull"), ErrorList)
        Case "TimeEventStart"
          Globals.Functions.ValidateFieldTime(Me.stcCurrentBooking.TimeEventStart, "Event Start Time", Not drValidation.Item("AllowDBNull"), ErrorList)
          ' Range checks run only when the times have been combined. For example, reserved
          ' 08:00–12:00 with an event starting at 07:30 adds this error.
          If Me.blnTimesSet = True AndAlso (Me.stcCurrentBooking.TimeEventStart >= Me.stcCurrentBooking.TimeBookingStart AndAlso
             Me.stcCurrentBooking.TimeEventStart <= Me.stcCurrentBooking.TimeEventEnd AndAlso
             Me.stcCurrentBooking.TimeEventStart <= Me.stcCurrentBooking.TimeBookingEnd) = False Then
            MyBase.ErrorList.Add("Event Start Time must be within Reserved Start and End Times and must be before Event End Time.")
          End If
        Case "TimeEventEnd"
          Globals.Functions.ValidateFieldTime(Me.stcCurrentBooking.TimeEventEnd, "Event End Time", Not drValidation.Item("AllowDBNull"), ErrorList)
          If Me.blnTimesSet = True AndAlso (Me.stcCurrentBooking.TimeEventEnd >= Me.stcCurrentBooking.TimeBookingStart AndAlso
             Me.stcCurrentBooking.TimeEventEnd >= Me.stcCurrentBooking.TimeEventStart AndAlso
             Me.stcCurrentBooking.TimeEventEnd <= Me.stcCurrentBooking.TimeBookingEnd) = False Then
            MyBase.ErrorList.Add("Event End Time must be within Reserved Start and End Times and must be after Event Start Time.")
          End If
        Case "RoomID"
          ' Only rooms classified NonLocation need a temporary description here, required and at
          ' most 50 characters.
          If Me.stcCurrentBooking.RoomType = Constants.RoomClassification.NonLocation Then
            Globals.Functions.ValidateFieldString(Me.stcCurrentBooking.TempRoomDescription, Variables.TELLERASettings.RoomTitleSingular, True, 50, ErrorList)
          End If
        Case "EventName"
          Globals.Functions.ValidateFieldString(Me.stcCurrentBooking.EventName, "Event Name", True, Variables.TELLERASettings.MaxEventNameLength, ErrorList)
        Case "EventTypeID"
          Globals.Functions.ValidateFieldComboBox(Me.stcCurrentBooking.EventTypeID, "Event Type", ErrorList)
        Case "StatusID"
          Globals.Functions.ValidateFieldComboBox(Me.stcCurrentBooking.StatusID, "Status", ErrorList)
        Case "StatusDate"
          If Me.blnStatusDateRequired = True Then
            Globals.Functions.ValidateFieldDate(Me.stcCurrentBooking.StatusDate, "Reconfirm Date", True, ErrorList)
            ' A default StatusDate has already been reported as missing above, so only a real date
            ' is compared with today's offset date.
            If Me.stcCurrentBooking.StatusDate <> #1/1/0001# AndAlso Me.stcCurrentBooking.StatusDate <> #12:00:00 AM# Then
              If Me.stcCurrentBooking.StatusDate < Common.Functions.GetTodayOffSet Then
                MyBase.ErrorList.Add("Reconfirm Date cannot be prior to today.")
              End If
            End If
          End If
        Case "SetupTypeID"
          Globals.Functions.ValidateFieldComboBox(Me.stcCurrentBooking.SetupTypeID, "Setup Type", ErrorList)
        Case "SetupCount"
          ' Both counts accept 0 through 999999.
          Globals.Functions.ValidateFieldNumber(Me.stcCurrentBooking.SetupCount, "Setup Count", 0, 999999, ErrorList)
        Case "ActualAttendance"
          Globals.Functions.ValidateFieldNumber(Me.stcCurrentBooking.ActualAttendance, "Attendance", 0, 999999, ErrorList)
        Case "RegistrationURL"
          ' Whether the field is required and its maximum length both come from the schema row, so
          ' a longer database column is honored without changes here.
          Globals.Functions.ValidateFieldString(RegistrationURL, "TELLERA Regics® URL", Not drValidation.Item("AllowDBNull"), CInt(drValidation.Item("ColumnSize")), ErrorList)
      End Select

      MyBase.SetSelectedField(CStr(drValidation("ColumnName")))

    Next

    If MyBase.ErrorList.ErrorsExist = True Then
      MyBase.ErrorList.Show()
      Return False
    End If

    Return True

  End Function

#End Region

#End Region

End Class
