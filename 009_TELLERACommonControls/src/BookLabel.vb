' A WinForms label that stands for one booking on a time grid, holding its times, room, contact
' and status data and drawing itself as a bar whose left edge and width come from interval tick
' labels. A mouse press highlights the label and snapshots its times, room, position and tick
' through SetInitialValues. Dragging then calls SetTimeInterval, which shifts or resizes the
' booking according to the current cursor and raises BookingMoved, StartTimeAdjusted or
' EndTimeAdjusted, and ResetToInitialValues can roll everything back to the snapshot. Highlighting
' is mirrored between an event label and its setup/teardown partner, and the colors to restore
' afterwards are captured from each non-highlight color change. SetProperties fills the detail
' fields once from a stored procedure, writing them onto the event label even when called on its
' setup/teardown partner.
Imports System.ComponentModel
Imports TELLERA.Common.Data.CommonData
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

''' <summary>
''' Base for BookEventLabel and BookSetupTeardownLabel; the highlight, sizing and loading methods
''' test for those two types with TypeOf and cast to them to reach the partner label, so a plain
''' BookLabel skips those branches.
''' </summary>
Public Class BookLabel
    Inherits Label

    ''' <summary>
    ''' Designer-style constructor: runs the parameterless constructor first so the control is fully
    ''' built, then registers it with the container so it is disposed along with that container.
    ''' </summary>
    Public Sub New(ByVal Container As IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Events"
    ''' <summary>
    ''' Raised by SetTimeInterval after every start-edge resize step, including steps where the size
    ''' check refused the change, so handlers must read StartDateTime rather than assume it moved.
    ''' </summary>
    Public Event StartTimeAdjusted()
    ''' <summary>
    ''' Raised after every end-edge resize step on the same terms as StartTimeAdjusted, whether or
    ''' not EndDateTime actually changed.
    ''' </summary>
    Public Event EndTimeAdjusted()
    ''' <summary>
    ''' Raised after a move step in which start and end were shifted by the same number of minutes
    ''' and the label was snapped to the new tick.
    ''' </summary>
    Public Event BookingMoved()
    ''' <summary>
    ''' Raised only by SetRoom, after the room label, room ID, room name and building have all been
    ''' updated.
    ''' </summary>
    Public Event RoomChanged()
    ''' <summary>
    ''' Raised by ResetToInitialValues unless the caller passes False, after every restored value is
    ''' already in place.
    ''' </summary>
    Public Event Reset()
    ''' <summary>
    ''' BeforeChange and AfterChange are raised only through the protected Fire methods below, which
    ''' derived labels need because VB lets only the declaring class raise its own events.
    ''' </summary>
    Public Event BeforeChange()
    Public Event AfterChange()
#End Region

#Region "Event Handlers"
    Private Sub BookLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If Not blnDisabled AndAlso Not blnBuildingHoursLabel AndAlso Not blnWeekendLabel AndAlso Not blnHolidayLabel AndAlso Not blnCurrentTimeLabel AndAlso Not blnRoomComponent AndAlso Not Functions.DateIsLocked(StartDateTime) Then
            'only allow highlight if not disabled, building hours, weekend, room component, holiday or current time label
            HighlightOn()
        End If
        ' Runs on every press, also for disabled, decoration and locked-date labels, so the
        ' snapshot that ResetToInitialValues restores is always the state as of the latest press.
        SetInitialValues()
    End Sub

    ''' <summary>
    ''' Release undoes the press highlight; this test leaves out the Disabled flag that the press
    ''' test checks, and HighlightOff itself does nothing when the label is not highlighted.
    ''' </summary>
    Private Sub BookLabel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If Not blnBuildingHoursLabel AndAlso Not blnWeekendLabel AndAlso Not blnHolidayLabel AndAlso Not blnCurrentTimeLabel AndAlso Not blnRoomComponent AndAlso Not Functions.DateIsLocked(StartDateTime) Then
            'only turn highlight off if not building hours, weekend, room component, holiday or current time label
            HighlightOff()
        End If
    End Sub

    ''' <summary>
    ''' Captures the label's resting back color: any change to a color other than the two highlight
    ''' colors is stored in clrBackGround, which HighlightOff reapplies. Colors are compared by
    ''' their string form, so a named color and an ARGB color of the same value count as different.
    ''' Example: setting a status color stores it, while HighlightOn painting
    ''' BookLabelBackgroundColor leaves the stored color as it was.
    ''' </summary>
    Private Sub BookLabel_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.BackColorChanged
        If Me.BackColor.ToString() <> BookLabelBackgroundColor.ToString() Then
            If Me.BackColor.ToString() <> BookLabelBackgroundColorSwap.ToString() Then
                clrBackGround = Me.BackColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same capture for the text color: any fore color other than the two highlight text colors is
    ''' stored in clrText for HighlightOff to reapply.
    ''' </summary>
    Private Sub BookLabel_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ForeColorChanged
        If Me.ForeColor.ToString() <> BookLabelTextColor.ToString() Then
            If Me.ForeColor.ToString() <> BookLabelTextColorSwap.ToString() Then
                clrText = Me.ForeColor
            End If
        End If
    End Sub
#End Region

#Region "Public Declarations"
    ''' <summary>
    ''' Setting RoomID alone leaves the room label, room name and building unchanged; SetRoom keeps
    ''' all four in step.
    ''' </summary>
    Public Property RoomID() As Integer
        Get
            Return intRoomID
        End Get
        Set(ByVal value As Integer)
            intRoomID = value
        End Set
    End Property
#End Region

#Region "Private Declarations"
    ''' <summary>
    ''' BookingID is the key SetProperties sends to the stored procedure; the other keys here are
    ''' filled from its result or by the caller.
    ''' </summary>
    Private intBookingID As Integer
    Private intReservationID As Integer
    Private intRoomID As Integer
    Private intStatusID As Integer
    Private intSetupCount As Integer
    Private intChangeCounter As Integer
    ''' <summary>
    ''' Previous values hold the state from just before the latest SetTimeInterval step, giving one
    ''' step of undo to callers.
    ''' </summary>
    Private intPreviousLeft As Integer
    Private intPreviousWidth As Integer
    ''' <summary>
    ''' Initial values are the snapshot taken by SetInitialValues on each mouse press and put back
    ''' by ResetToInitialValues; the resize checks in SetTimeInterval also compare against the
    ''' initial times.
    ''' </summary>
    Private intInitialLeft As Integer
    Private intInitialTop As Integer
    Private intInitialWidth As Integer
    Private intInitialRoomID As Integer
    Private intTimeZoneID As Integer
    Private intWebUserID As Integer
    Private intParentCrossListBookingID As Integer
    Private intTotalBookings As Integer
    Private intCourseDatesID As Integer
    Private dteStartDateTime As Date
    Private dteEndDateTime As Date
    Private dtePreviousStartDateTime As Date
    Private dtePreviousEndDateTime As Date
    Private dteInitialStartDateTime As Date
    Private dteInitialEndDateTime As Date
    Private dteActualStartDateTime As Date
    Private dteActualEndDateTime As Date
    ''' <summary>
    ''' Set only through the write-only BookStartTime property; SetTimeInterval measures drag
    ''' minutes from it when it is later than StartDateTime, and SetWidth measures from it on a
    ''' matched tick when EndTimeExtendable is set.
    ''' </summary>
    Private dteBookStartTime As Date
    Private dteTimeEventStartGMT As Date
    Private dteTimeEventEndGMT As Date
    ''' <summary>
    ''' Filled by SetInitialValues from TimeEventStartGMT only while it still holds the default
    ''' Date, so later snapshots keep the first value.
    ''' </summary>
    Private dtePAMInitialStartDateTime As Date
    Private dteFirstBooking As Date
    Private dteLastBooking As Date
    Private dteCourseStartDate As Date
    Private dteCourseEndDate As Date
    Private dteCourseStartTime As Date
    Private dteCourseEndTime As Date
    Private strGroupName As String
    Private strEventName As String
    Private strSetupType As String
    Private strStatus As String
    Private strTimeZoneAbbreviation As String
    Private strBuilding As String
    Private strRoom As String
    Private strContactName As String
    Private strContactPhone As String
    Private strContactFax As String
    Private strContactEmailAddress As String
    Private strBillingReference As String
    Private strEventType As String
    Private strEventCoordinator As String
    Private strSalesperson As String
    Private strPAMID As String
    Private strCalendarUID As String
    Private strPhoneLabel As String
    Private strFaxLabel As String
    Private strCourseDayPattern As String
    ''' <summary>
    ''' Current and snapshot room and tick labels; lblTimeInterval being Nothing marks a label that
    ''' SetTimeInterval has not placed yet, which selects its first-placement branch.
    ''' </summary>
    Private lblRoom As BookRoomLabel
    Private lblInitialRoom As BookRoomLabel
    Private lblTimeInterval As BookIntervalTick
    Private lblInitialTimeInterval As BookIntervalTick
    ''' <summary>
    ''' Resting colors captured by the color-changed handlers and restored by HighlightOff; they are
    ''' never set to a highlight color.
    ''' </summary>
    Private clrBackGround As Color
    Private clrText As Color
    Private blnBookingChanged As Boolean
    Private blnBuildingHoursLabel As Boolean
    Private blnWeekendLabel As Boolean
    Private blnHolidayLabel As Boolean
    Private blnCurrentTimeLabel As Boolean
    ''' <summary>
    ''' Disabled blocks only highlighting on press, while the building hours, weekend, holiday,
    ''' current time and room component flags block both highlighting and unhighlighting in the
    ''' mouse handlers.
    ''' </summary>
    Private blnDisabled As Boolean
    Private blnRoomComponent As Boolean
    Private blnNewBooking As Boolean
    Private blnTimeZoneIsDifferent As Boolean
    Private blnHighlighted As Boolean
    Private blnStatusAccess As Boolean
    Private blnRoomAccess As Boolean
    Private blnClosed As Boolean
    Private blnServiceOrdersExist As Boolean
    Private blnEndTimeExtendable As Boolean
    Private blnInvoiced As Boolean
    Private blnSingleBooking As Boolean
    Private blnMultiLocationPAM As Boolean
    Private blnMultiLocationPAMNoAccess As Boolean
    Private blnRoomChanged As Boolean
    Private blnTimeChanged As Boolean
    Private blnTimeZoneChanged As Boolean
    ''' <summary>
    ''' Guards SetProperties so the stored procedure runs at most once, until a caller sets
    ''' PropertiesSet back to False to force a reload.
    ''' </summary>
    Private blnPropertiesSet As Boolean
    Private intStatusTypeID As Constants.StatusType
#End Region

#Region "Public Properties"
    Public Property Building() As String
        Get
            Return strBuilding
        End Get
        Set(ByVal value As String)
            strBuilding = value
        End Set
    End Property

    Public Property Room() As String
        Get
            Return strRoom
        End Get
        Set(ByVal value As String)
            strRoom = value
        End Set
    End Property

    ''' <summary>
    ''' SetInitialValues fills this only while it holds the default Date, so a value set here
    ''' survives later snapshots.
    ''' </summary>
    Public Property PAMInitialStartDateTime() As Date
        Get
            Return dtePAMInitialStartDateTime
        End Get
        Set(ByVal value As Date)
            dtePAMInitialStartDateTime = value
        End Set
    End Property

    Public Property TimeEventStartGMT() As Date
        Get
            Return dteTimeEventStartGMT
        End Get
        Set(ByVal value As Date)
            dteTimeEventStartGMT = value
        End Set
    End Property

    Public Property TimeEventEndGMT() As Date
        Get
            Return dteTimeEventEndGMT
        End Get
        Set(ByVal value As Date)
            dteTimeEventEndGMT = value
        End Set
    End Property

    ''' <summary>
    ''' Replacing the initial times changes both what ResetToInitialValues restores and the limits
    ''' the resize checks in SetTimeInterval compare against.
    ''' </summary>
    Public Property InitialStartDateTime() As Date
        Get
            Return dteInitialStartDateTime
        End Get
        Set(ByVal value As Date)
            dteInitialStartDateTime = value
        End Set
    End Property

    Public Property InitialEndDateTime() As Date
        Get
            Return dteInitialEndDateTime
        End Get
        Set(ByVal value As Date)
            dteInitialEndDateTime = value
        End Set
    End Property

    ''' <summary>
    ''' Setting the start or end time does not move or resize the label; Left and Width are derived
    ''' from these values only inside SetTimeInterval and SetWidth.
    ''' </summary>
    Public Property StartDateTime() As Date
        Get
            Return dteStartDateTime
        End Get
        Set(ByVal value As Date)
            dteStartDateTime = value
        End Set
    End Property

    Public Property EndDateTime() As Date
        Get
            Return dteEndDateTime
        End Get
        Set(ByVal value As Date)
            dteEndDateTime = value
        End Set
    End Property

    ''' <summary>
    ''' ResetToInitialValues overwrites the actual times with the initial start and end, not with
    ''' earlier actual values.
    ''' </summary>
    Public Property ActualStartDateTime() As Date
        Get
            Return dteActualStartDateTime
        End Get
        Set(ByVal value As Date)
            dteActualStartDateTime = value
        End Set
    End Property

    Public Property ActualEndDateTime() As Date
        Get
            Return dteActualEndDateTime
        End Get
        Set(ByVal value As Date)
            dteActualEndDateTime = value
        End Set
    End Property

    Public Property GroupName() As String
        Get
            Return strGroupName
        End Get
        Set(ByVal value As String)
            strGroupName = value
        End Set
    End Property

    Public Property EventName() As String
        Get
            Return strEventName
        End Get
        Set(ByVal value As String)
            strEventName = value
        End Set
    End Property

    Public Property SetupType() As String
        Get
            Return strSetupType
        End Get
        Set(ByVal value As String)
            strSetupType = value
        End Set
    End Property

    Public Property SetupCount() As Integer
        Get
            Return intSetupCount
        End Get
        Set(ByVal value As Integer)
            intSetupCount = value
        End Set
    End Property

    Public Property Status() As String
        Get
            Return strStatus
        End Get
        Set(ByVal value As String)
            strStatus = value
        End Set
    End Property

    Public Property ReservationID() As Integer
        Get
            Return intReservationID
        End Get
        Set(ByVal value As Integer)
            intReservationID = value
        End Set
    End Property

    Public Property BookingID() As Integer
        Get
            Return intBookingID
        End Get
        Set(ByVal value As Integer)
            intBookingID = value
        End Set
    End Property

    Public Property StatusID() As Integer
        Get
            Return intStatusID
        End Get
        Set(ByVal value As Integer)
            intStatusID = value
        End Set
    End Property

    Public Property StatusTypeID() As Constants.StatusType
        Get
            Return intStatusTypeID
        End Get
        Set(ByVal value As Constants.StatusType)
            intStatusTypeID = value
        End Set
    End Property

    Public Property ContactName() As String
        Get
            Return strContactName
        End Get
        Set(ByVal value As String)
            strContactName = value
        End Set
    End Property

    Public Property ContactPhone() As String
        Get
            Return strContactPhone
        End Get
        Set(ByVal value As String)
            strContactPhone = value
        End Set
    End Property

    Public Property ContactFax() As String
        Get
            Return strContactFax
        End Get
        Set(ByVal value As String)
            strContactFax = value
        End Set
    End Property

    Public Property ContactEmailAddress() As String
        Get
            Return strContactEmailAddress
        End Get
        Set(ByVal value As String)
            strContactEmailAddress = value
        End Set
    End Property

    Public Property PhoneLabel() As String
        Get
            Return strPhoneLabel
        End Get
        Set(ByVal value As String)
            strPhoneLabel = value
        End Set
    End Property

    Public Property FaxLabel() As String
        Get
            Return strFaxLabel
        End Get
        Set(ByVal value As String)
            strFaxLabel = value
        End Set
    End Property

    Private _AltContactName As String
    Public Property AltContactName() As String
        Get
            Return _AltContactName
        End Get
        Set(ByVal value As String)
            _AltContactName = value
        End Set
    End Property

    Private _AltContactPhone As String
    Public Property AltContactPhone() As String
        Get
            Return _AltContactPhone
        End Get
        Set(ByVal value As String)
            _AltContactPhone = value
        End Set
    End Property

    Private _AltContactFax As String
    Public Property AltContactFax() As String
        Get
            Return _AltContactFax
        End Get
        Set(ByVal value As String)
            _AltContactFax = value
        End Set
    End Property

    Private _AltContactEmailAddress As String
    Public Property AltContactEmailAddress() As String
        Get
            Return _AltContactEmailAddress
        End Get
        Set(ByVal value As String)
            _AltContactEmailAddress = value
        End Set
    End Property

    Private _AltPhoneLabel As String
    Public Property AltPhoneLabel() As String
        Get
            Return _AltPhoneLabel
        End Get
        Set(ByVal value As String)
            _AltPhoneLabel = value
        End Set
    End Property

    Private _AltFaxLabel As String
    Public Property AltFaxLabel() As String
        Get
            Return _AltFaxLabel
        End Get
        Set(ByVal value As String)
            _AltFaxLabel = value
        End Set
    End Property

    Private _OutlookAppointment As Boolean
    Public Property OutlookAppointment() As Boolean
        Get
            Return _OutlookAppointment
        End Get
        Set(ByVal value As Boolean)
            _OutlookAppointment = value
        End Set
    End Property

    Public Property BillingReference() As String
        Get
            Return strBillingReference
        End Get
        Set(ByVal value As String)
            strBillingReference = value
        End Set
    End Property

    Public Property ServiceOrdersExist() As Boolean
        Get
            Return blnServiceOrdersExist
        End Get
        Set(ByVal value As Boolean)
            blnServiceOrdersExist = value
        End Set
    End Property

    Public Property EventType() As String
        Get
            Return strEventType
        End Get
        Set(ByVal value As String)
            strEventType = value
        End Set
    End Property

    Public Property EventCoordinator() As String
        Get
            Return strEventCoordinator
        End Get
        Set(ByVal value As String)
            strEventCoordinator = value
        End Set
    End Property

    Public Property Salesperson() As String
        Get
            Return strSalesperson
        End Get
        Set(ByVal value As String)
            strSalesperson = value
        End Set
    End Property

    Public Property FirstBooking() As Date
        Get
            Return dteFirstBooking
        End Get
        Set(ByVal value As Date)
            dteFirstBooking = value
        End Set
    End Property

    Public Property LastBooking() As Date
        Get
            Return dteLastBooking
        End Get
        Set(ByVal value As Date)
            dteLastBooking = value
        End Set
    End Property

    Public Property TotalBookings() As Integer
        Get
            Return intTotalBookings
        End Get
        Set(ByVal value As Integer)
            intTotalBookings = value
        End Set
    End Property

    Public Property ChangeCounter() As Integer
        Get
            Return intChangeCounter
        End Get
        Set(ByVal value As Integer)
            intChangeCounter = value
        End Set
    End Property

    ''' <summary>
    ''' Recorded by SetTimeInterval before every drag step on an already placed label, even when the
    ''' cursor is neither the move nor the resize cursor and nothing else changes.
    ''' </summary>
    Public Property PreviousStartDateTime() As Date
        Get
            Return dtePreviousStartDateTime
        End Get
        Set(ByVal value As Date)
            dtePreviousStartDateTime = value
        End Set
    End Property

    Public Property PreviousEndDateTime() As Date
        Get
            Return dtePreviousEndDateTime
        End Get
        Set(ByVal value As Date)
            dtePreviousEndDateTime = value
        End Set
    End Property

    Public Property PreviousLeft() As Integer
        Get
            Return intPreviousLeft
        End Get
        Set(ByVal value As Integer)
            intPreviousLeft = value
        End Set
    End Property

    Public Property PreviousWidth() As Integer
        Get
            Return intPreviousWidth
        End Get
        Set(ByVal value As Integer)
            intPreviousWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the room label without touching RoomID, Room or Building; SetRoom updates all of
    ''' them and raises RoomChanged.
    ''' </summary>
    Public Property RoomLabel() As BookRoomLabel
        Get
            Return lblRoom
        End Get
        Set(ByVal value As BookRoomLabel)
            lblRoom = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only here: only SetTimeInterval and ResetToInitialValues change the current tick.
    ''' </summary>
    Public ReadOnly Property TimeInterval() As BookIntervalTick
        Get
            Return lblTimeInterval
        End Get
    End Property

    ''' <summary>
    ''' Returns the resting background, which differs from the current BackColor while the label is
    ''' highlighted.
    ''' </summary>
    Public ReadOnly Property BackgroundColor() As Color
        Get
            Return clrBackGround
        End Get
    End Property

    Public ReadOnly Property TextColor() As Color
        Get
            Return clrText
        End Get
    End Property

    ''' <summary>
    ''' Clearing this flag also clears the room, time and time zone change flags; setting it True
    ''' leaves them as they are, so callers set those through their own properties.
    ''' </summary>
    Public Property BookingChanged() As Boolean
        Get
            Return blnBookingChanged
        End Get
        Set(ByVal value As Boolean)
            blnBookingChanged = value
            If Not blnBookingChanged Then 'if not changed, clear all changed variables
                blnRoomChanged = False
                blnTimeChanged = False
                blnTimeZoneChanged = False
            End If
        End Set
    End Property

    Public Property BookingRoomChanged() As Boolean
        Get
            Return blnRoomChanged
        End Get
        Set(ByVal value As Boolean)
            blnRoomChanged = value
        End Set
    End Property

    Public Property TimeZoneChanged() As Boolean
        Get
            Return blnTimeZoneChanged
        End Get
        Set(ByVal value As Boolean)
            blnTimeZoneChanged = value
        End Set
    End Property

    Public Property BookingTimeChanged() As Boolean
        Get
            Return blnTimeChanged
        End Get
        Set(ByVal value As Boolean)
            blnTimeChanged = value
        End Set
    End Property

    ''' <summary>
    ''' The building hours, weekend, holiday and current time flags mark decoration labels that the
    ''' mouse handlers exclude from highlighting.
    ''' </summary>
    Public Property BuildingHoursLabel() As Boolean
        Get
            Return blnBuildingHoursLabel
        End Get
        Set(ByVal value As Boolean)
            blnBuildingHoursLabel = value
        End Set
    End Property

    Public Property WeekendLabel() As Boolean
        Get
            Return blnWeekendLabel
        End Get
        Set(ByVal value As Boolean)
            blnWeekendLabel = value
        End Set
    End Property

    Public Property HolidayLabel() As Boolean
        Get
            Return blnHolidayLabel
        End Get
        Set(ByVal value As Boolean)
            blnHolidayLabel = value
        End Set
    End Property

    Public Property CurrentTimeLabel() As Boolean
        Get
            Return blnCurrentTimeLabel
        End Get
        Set(ByVal value As Boolean)
            blnCurrentTimeLabel = value
        End Set
    End Property

    Private _SelectedBookingShadowLabel As Boolean
    Public Property SelectedBookingShadowLabel() As Boolean
        Get
            Return _SelectedBookingShadowLabel
        End Get
        Set(ByVal value As Boolean)
            _SelectedBookingShadowLabel = value
        End Set
    End Property

    Public Property BuildingClosed() As Boolean
        Get
            Return blnClosed
        End Get
        Set(ByVal value As Boolean)
            blnClosed = value
        End Set
    End Property

    Public Property Disabled() As Boolean
        Get
            Return blnDisabled
        End Get
        Set(ByVal value As Boolean)
            blnDisabled = value
        End Set
    End Property

    ''' <summary>
    ''' Makes SetWidth measure the width from BookStartTime instead of StartDateTime when the tick
    ''' is matched.
    ''' </summary>
    Public Property EndTimeExtendable() As Boolean
        Get
            Return blnEndTimeExtendable
        End Get
        Set(ByVal value As Boolean)
            blnEndTimeExtendable = value
        End Set
    End Property

    Public Property RoomComponent() As Boolean
        Get
            Return blnRoomComponent
        End Get
        Set(ByVal value As Boolean)
            blnRoomComponent = value
        End Set
    End Property

    ''' <summary>
    ''' A new booking bypasses the size checks in SetTimeInterval, so any resize step is applied.
    ''' </summary>
    Public Property NewBooking() As Boolean
        Get
            Return blnNewBooking
        End Get
        Set(ByVal value As Boolean)
            blnNewBooking = value
        End Set
    End Property

    Public Property TimeZoneID() As Integer
        Get
            Return intTimeZoneID
        End Get
        Set(ByVal value As Integer)
            intTimeZoneID = value
        End Set
    End Property

    Public Property TimeZoneIsDifferent() As Boolean
        Get
            Return blnTimeZoneIsDifferent
        End Get
        Set(ByVal value As Boolean)
            blnTimeZoneIsDifferent = value
        End Set
    End Property

    Public Property TimeZoneAbbreviation() As String
        Get
            Return strTimeZoneAbbreviation
        End Get
        Set(ByVal value As String)
            strTimeZoneAbbreviation = value
        End Set
    End Property

    ''' <summary>
    ''' Changed only by HighlightOn and HighlightOff, which also read it on the partner label to
    ''' stop their mutual calls after one hop.
    ''' </summary>
    Public ReadOnly Property Highlighted() As Boolean
        Get
            Return blnHighlighted
        End Get
    End Property

    Public Property StatusAccess() As Boolean
        Get
            Return blnStatusAccess
        End Get
        Set(ByVal value As Boolean)
            blnStatusAccess = value
        End Set
    End Property

    Public Property RoomAccess() As Boolean
        Get
            Return blnRoomAccess
        End Get
        Set(ByVal value As Boolean)
            blnRoomAccess = value
        End Set
    End Property

    Public Property Invoiced() As Boolean
        Get
            Return blnInvoiced
        End Get
        Set(ByVal value As Boolean)
            blnInvoiced = value
        End Set
    End Property

    Public Property SingleBooking() As Boolean
        Get
            Return blnSingleBooking
        End Get
        Set(ByVal value As Boolean)
            blnSingleBooking = value
        End Set
    End Property

    Public Property MultiLocationPAM() As Boolean
        Get
            Return blnMultiLocationPAM
        End Get
        Set(ByVal value As Boolean)
            blnMultiLocationPAM = value
        End Set
    End Property

    Public Property MultiLocationPAMNoAccess() As Boolean
        Get
            Return blnMultiLocationPAMNoAccess
        End Get
        Set(ByVal value As Boolean)
            blnMultiLocationPAMNoAccess = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only copy of RoomID taken by SetInitialValues; SetRoom leaves it alone, so
    ''' ResetToInitialValues can return to it.
    ''' </summary>
    Public ReadOnly Property InitialRoomID() As Integer
        Get
            Return intInitialRoomID
        End Get
    End Property

    Public ReadOnly Property InitialRoomLabel() As BookRoomLabel
        Get
            Return lblInitialRoom
        End Get
    End Property

    ''' <summary>
    ''' Write-only; the value is read only by SetTimeInterval and SetWidth.
    ''' </summary>
    Public WriteOnly Property BookStartTime() As Date
        Set(ByVal value As Date)
            dteBookStartTime = value
        End Set
    End Property

    Public Property PAMID() As String
        Get
            Return strPAMID
        End Get
        Set(ByVal value As String)
            strPAMID = value
        End Set
    End Property

    Public Property CalendarUID() As String
        Get
            Return strCalendarUID
        End Get
        Set(ByVal value As String)
            strCalendarUID = value
        End Set
    End Property

    Public Property WebUserID() As Integer
        Get
            Return intWebUserID
        End Get
        Set(ByVal value As Integer)
            intWebUserID = value
        End Set
    End Property

    Public Property ParentCrossListBookingID() As Integer
        Get
            Return intParentCrossListBookingID
        End Get
        Set(ByVal value As Integer)
            intParentCrossListBookingID = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only switch for the SetProperties guard; SetProperties sets it True itself before
    ''' loading.
    ''' </summary>
    Public WriteOnly Property PropertiesSet() As Boolean
        Set(ByVal value As Boolean)
            blnPropertiesSet = value
        End Set
    End Property

    Public Property CourseDatesID() As Integer
        Get
            Return intCourseDatesID
        End Get
        Set(ByVal value As Integer)
            intCourseDatesID = value
        End Set
    End Property

    Public Property CourseStartDate() As Date
        Get
            Return dteCourseStartDate
        End Get
        Set(ByVal value As Date)
            dteCourseStartDate = value
        End Set
    End Property

    Public Property CourseEndDate() As Date
        Get
            Return dteCourseEndDate
        End Get
        Set(ByVal value As Date)
            dteCourseEndDate = value
        End Set
    End Property

    Public Property CourseStartTime() As Date
        Get
            Return dteCourseStartTime
        End Get
        Set(ByVal value As Date)
            dteCourseStartTime = value
        End Set
    End Property

    Public Property CourseEndTime() As Date
        Get
            Return dteCourseEndTime
        End Get
        Set(ByVal value As Date)
            dteCourseEndTime = value
        End Set
    End Property

    Public Property CourseDayPattern() As String
        Get
            Return strCourseDayPattern
        End Get
        Set(ByVal value As String)
            strCourseDayPattern = value
        End Set
    End Property

    Private _DayOfWeek As String
    Public Property DayOfWeek() As String
        Get
            Return _DayOfWeek
        End Get
        Set(ByVal value As String)
            _DayOfWeek = value
        End Set
    End Property

    Private _RequiresCheckIn As Boolean
    Public Property RequiresCheckIn() As Boolean
        Get
            Return _RequiresCheckIn
        End Get
        Set(ByVal value As Boolean)
            _RequiresCheckIn = value
        End Set
    End Property

    Private _CheckInMinutes As Integer
    Public Property CheckInMinutes() As Integer
        Get
            Return _CheckInMinutes
        End Get
        Set(ByVal value As Integer)
            _CheckInMinutes = value
        End Set
    End Property

    Private _CheckedIn As Boolean
    Public Property CheckedIn() As Boolean
        Get
            Return _CheckedIn
        End Get
        Set(ByVal value As Boolean)
            _CheckedIn = value
        End Set
    End Property

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Protected so derived labels can raise BeforeChange and AfterChange, which only this class
    ''' may raise directly.
    ''' </summary>
    Protected Overloads Sub FireBeforeChangeEvent()
        RaiseEvent BeforeChange()
    End Sub

    Protected Overloads Sub FireAfterChangeEvent()
        RaiseEvent AfterChange()
    End Sub

    ''' <summary>
    ''' Normal highlight with the standard color pair; the overload with True uses the alternate
    ''' swap colors.
    ''' </summary>
    Public Sub HighlightOn()
        HighlightOn(False)
    End Sub

    ''' <summary>
    ''' Marks this label and its partner highlighted, brings them forward and paints the highlight
    ''' colors, with the partner reached through the type-specific casts.
    ''' </summary>
    Public Sub HighlightOn(ByVal blnSwap As Boolean)
        Try
            If Me.HighlightBorder Then
                Me.HighlightBorder = False
            End If
            ' A label that is already highlighted is skipped unless swapping, so a swap call can
            ' repaint an already highlighted label in the swap colors.
            If Not blnHighlighted OrElse blnSwap Then
                ' Set before the partner call below: the partner sees this label as highlighted
                ' and does not call back, which ends the mutual recursion.
                blnHighlighted = True
                If TypeOf Me Is BookEventLabel Then
                    If DirectCast(Me, BookEventLabel).SetupTeardownLabel IsNot Nothing AndAlso Not DirectCast(Me, BookEventLabel).SetupTeardownLabel.Highlighted Then
                        DirectCast(Me, BookEventLabel).SetupTeardownLabel.HighlightOn(blnSwap)
                    End If
                    ' The event label ends up in front in both directions: called directly it
                    ' calls the partner first and then comes forward, and called from its
                    ' setup/teardown label it comes forward after that label.
                    Me.BringToFront()
                End If
                ' A setup/teardown label always has a booking label here, as it is dereferenced
                ' without a Nothing test.
                If TypeOf Me Is BookSetupTeardownLabel Then
                    Me.BringToFront()
                    If Not DirectCast(Me, BookSetupTeardownLabel).BookingLabel.Highlighted Then
                        DirectCast(Me, BookSetupTeardownLabel).BookingLabel.HighlightOn(blnSwap)
                    End If
                End If
                ' Painting these colors raises the color-changed handlers, which ignore highlight
                ' colors, so the stored resting colors stay intact.
                If Not blnSwap Then
                    Me.BackColor = BookLabelBackgroundColor
                    Me.ForeColor = BookLabelTextColor
                Else
                    Me.BackColor = BookLabelBackgroundColorSwap
                    Me.ForeColor = BookLabelTextColorSwap
                    ' The swap branch also paints the partner directly, because when the partner
                    ' was already highlighted the recursive call above was skipped and it would
                    ' keep the normal highlight colors.
                    If TypeOf Me Is BookEventLabel Then
                        If DirectCast(Me, BookEventLabel).SetupTeardownLabel IsNot Nothing Then
                            DirectCast(Me, BookEventLabel).SetupTeardownLabel.BackColor = BookLabelBackgroundColorSwap
                            DirectCast(Me, BookEventLabel).SetupTeardownLabel.ForeColor = BookLabelTextColorSwap
                        End If
                    End If
                    If TypeOf Me Is BookSetupTeardownLabel Then
                        DirectCast(Me, BookSetupTeardownLabel).BookingLabel.BackColor = BookLabelBackgroundColorSwap
                        DirectCast(Me, BookSetupTeardownLabel).BookingLabel.ForeColor = BookLabelTextColorSwap
                    End If
                End If
            End If
        Catch ex As Exception
            ' Exceptions go to Functions.ErrorHandler instead of reaching the mouse handler that
            ' called this.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the resting colors and default cursor and clears the partner's highlight; does
    ''' nothing when this label is not highlighted.
    ''' </summary>
    Public Sub HighlightOff()
        Try
            If blnHighlighted Then
                ' Cleared before the partner call, so the partner sees this label as unhighlighted
                ' and does not call back.
                blnHighlighted = False
                ' These colors were captured by the color-changed handlers, so the label returns
                ' to the last non-highlight colors it had.
                Me.BackColor = clrBackGround
                Me.ForeColor = clrText
                Me.Cursor = Cursors.Default
                If TypeOf Me Is BookEventLabel Then
                    If DirectCast(Me, BookEventLabel).SetupTeardownLabel IsNot Nothing Then
                        If DirectCast(Me, BookEventLabel).SetupTeardownLabel.Highlighted Then
                            DirectCast(Me, BookEventLabel).SetupTeardownLabel.HighlightOff()
                        End If
                    End If
                End If
                If TypeOf Me Is BookSetupTeardownLabel Then
                    If DirectCast(Me, BookSetupTeardownLabel).BookingLabel.Highlighted Then
                        DirectCast(Me, BookSetupTeardownLabel).BookingLabel.HighlightOff()
                    End If
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Raises Reset after restoring; use the overload with False to restore silently.
    ''' </summary>
    Public Sub ResetToInitialValues()
        ResetToInitialValues(True)
    End Sub

    ''' <summary>
    ''' Puts back the snapshot from SetInitialValues: times, room, position, width, room label and
    ''' tick. Previous values and change flags are left as they are.
    ''' </summary>
    Public Sub ResetToInitialValues(ByVal blnRaiseEvent As Boolean)
        StartDateTime = dteInitialStartDateTime
        EndDateTime = dteInitialEndDateTime
        ActualStartDateTime = dteInitialStartDateTime
        ActualEndDateTime = dteInitialEndDateTime
        RoomID = intInitialRoomID
        Me.Left = intInitialLeft
        Me.Top = intInitialTop
        Me.Width = intInitialWidth
        lblRoom = lblInitialRoom
        ' lblInitialRoom has to be non-Nothing here, since its Text is read to rebuild the room
        ' name.
        Room = Trim(lblInitialRoom.Text)
        lblTimeInterval = lblInitialTimeInterval
        If blnRaiseEvent Then
            RaiseEvent Reset()
        End If
    End Sub

    ''' <summary>
    ''' Snapshot taken on every mouse press; it has to run before dragging so ResetToInitialValues
    ''' and the resize checks have a baseline.
    ''' </summary>
    Public Sub SetInitialValues()
        dteInitialStartDateTime = StartDateTime
        dteInitialEndDateTime = EndDateTime
        intInitialRoomID = RoomID
        intInitialLeft = Me.Left
        intInitialTop = Me.Top
        intInitialWidth = Me.Width
        lblInitialRoom = lblRoom
        lblInitialTimeInterval = lblTimeInterval
        ' Comparing a Date with Nothing tests for the default Date value, so the start time is
        ' copied only the first time.
        If dtePAMInitialStartDateTime = Nothing Then
            dtePAMInitialStartDateTime = TimeEventStartGMT
        End If
    End Sub

    ''' <summary>
    ''' Moves the booking to the room of the given label, trimming its text and building, and raises
    ''' RoomChanged; the initial room is kept for a reset.
    ''' </summary>
    Public Sub SetRoom(ByVal lbl As BookRoomLabel)
        lblRoom = lbl
        intRoomID = lbl.RoomID
        strRoom = Trim(lbl.Text)
        strBuilding = Trim(lbl.Building)
        RaiseEvent RoomChanged()
    End Sub

    ''' <summary>
    ''' Plain placement or drag step: not moving left and not sizing the start edge.
    ''' </summary>
    Public Sub SetTimeInterval(ByRef lbl As BookIntervalTick)
        SetTimeInterval(lbl, False, False)
    End Sub

    ''' <summary>
    ''' First call places and sizes the label on the tick; later calls turn the tick under the mouse
    ''' into a minute difference and apply it as a move or a resize, chosen by the current cursor.
    ''' </summary>
    Public Sub SetTimeInterval(ByRef lbl As BookIntervalTick, ByVal blnMovingLeft As Boolean, ByVal blnSizingWEStartTime As Boolean)
        If lblTimeInterval Is Nothing Then   'assuming that the procedure is first being ran for this label
            ' Width is worked out from the passed tick before Left is set and before the tick is
            ' stored.
            SetWidth(lbl)
            If Not lbl.MonthlyView Then
                Me.Left = lbl.Left - BookBodyOffset 'the label starts on the appropriate interval label
            Else
                ' Monthly view positions by hour only. Example: start 14:00 on a tick at 12:00
                ' gives Left = tick Left + 2 column widths - BookBodyOffset.
                If Hour(lbl.DateTime) = Hour(StartDateTime) Then
                    Me.Left = lbl.Left - BookBodyOffset
                Else 'offset the label by the difference between the label start time and the interval label time
                    Me.Left = lbl.Left + (((Hour(StartDateTime) - Hour(lbl.DateTime)) * BookColumnWidth) - BookBodyOffset)
                End If
            End If
            lblTimeInterval = lbl
        Else
            Dim lngDifference As Integer
            ' Minutes are measured from BookStartTime when it is later than the booking start,
            ' otherwise from StartDateTime, and the sign is flipped when moving left in the first
            ' two cases. Example: BookStartTime 10:00, start 9:00, tick 10:30, not moving left
            ' gives 30.
            If dteBookStartTime > StartDateTime Then
                If blnMovingLeft Then
                    lngDifference = DateDiff(DateInterval.Minute, dteBookStartTime, lbl.DateTime) * -1
                Else
                    lngDifference = DateDiff(DateInterval.Minute, dteBookStartTime, lbl.DateTime)
                End If
            ElseIf dteBookStartTime = StartDateTime Then
                If blnMovingLeft Then
                    lngDifference = DateDiff(DateInterval.Minute, StartDateTime, lbl.DateTime) * -1
                Else
                    lngDifference = DateDiff(DateInterval.Minute, StartDateTime, lbl.DateTime)
                End If
            Else
                lngDifference = DateDiff(DateInterval.Minute, StartDateTime, lbl.DateTime)
            End If
            ' Saved before any change so callers can go back one step through the Previous
            ' properties.
            PreviousStartDateTime = StartDateTime
            PreviousEndDateTime = EndDateTime
            PreviousLeft = Me.Left
            PreviousWidth = Me.Width
            ' The cursor shape tells move from resize; with any other cursor only the Previous
            ' values are recorded.
            If Cursor.Current.ToString() = Cursors.SizeAll.ToString() Then
                'Me is label being moved
                StartDateTime = DateAdd(DateInterval.Minute, lngDifference, StartDateTime)
                ' Both ends shift equally, so duration is kept. Example: 9:00 to 10:00 with a
                ' difference of 30 becomes 9:30 to 10:30.
                EndDateTime = DateAdd(DateInterval.Minute, lngDifference, EndDateTime)
                Me.Left = lbl.Left - BookBodyOffset
                lblTimeInterval = lbl
                RaiseEvent BookingMoved()
            ElseIf Cursor.Current.ToString() = Cursors.SizeWE.ToString() Then
                'Me is label being resized
                Dim blnSizeIsGreaterThanZero As Boolean
                ' AndAlso binds tighter than OrElse, so each check below is two alternatives: a
                ' start-edge step while the end is unchanged, or an end-edge step while the start
                ' is unchanged.
                If TypeOf Me Is BookEventLabel Then
                    ' Event label: a start-edge step must leave the start before the initial end,
                    ' and an end-edge step must leave the end after the initial start.
                    If blnSizingWEStartTime AndAlso EndDateTime = InitialEndDateTime AndAlso DateAdd(DateInterval.Minute, lngDifference, StartDateTime) < InitialEndDateTime OrElse _
                       Not blnSizingWEStartTime AndAlso StartDateTime = InitialStartDateTime AndAlso DateAdd(DateInterval.Minute, lngDifference, EndDateTime) > InitialStartDateTime Then
                        blnSizeIsGreaterThanZero = True
                    End If
                ElseIf TypeOf Me Is BookSetupTeardownLabel Then
                    ' Setup/teardown label: its start may not pass its booking label's start, and
                    ' its end may not fall before the booking label's end.
                    If blnSizingWEStartTime AndAlso EndDateTime = InitialEndDateTime AndAlso DateAdd(DateInterval.Minute, lngDifference, StartDateTime) <= DirectCast(Me, BookSetupTeardownLabel).BookingLabel.StartDateTime OrElse _
                       Not blnSizingWEStartTime AndAlso StartDateTime = InitialStartDateTime AndAlso Not DateAdd(DateInterval.Minute, lngDifference, EndDateTime) < DirectCast(Me, BookSetupTeardownLabel).BookingLabel.EndDateTime Then
                        blnSizeIsGreaterThanZero = True
                    End If
                End If
                ' A new booking skips the checks above and takes any step.
                If blnSizeIsGreaterThanZero OrElse NewBooking Then
                    If blnSizingWEStartTime Then
                        StartDateTime = DateAdd(DateInterval.Minute, lngDifference, StartDateTime)
                        Me.Left = lbl.Left - BookBodyOffset
                        lblTimeInterval = lbl
                    Else
                        ' An end already before the start is clamped to the start instead of being
                        ' shifted by the difference.
                        If EndDateTime < StartDateTime Then
                            EndDateTime = StartDateTime
                        Else
                            EndDateTime = DateAdd(DateInterval.Minute, lngDifference, EndDateTime)
                        End If
                    End If
                    ' For an end-edge step this is still the old tick, because only start-edge
                    ' steps store the new one.
                    SetWidth(lblTimeInterval)
                End If
                ' The adjusted event fires whether or not the step was applied.
                If blnSizingWEStartTime Then
                    RaiseEvent StartTimeAdjusted()
                Else
                    RaiseEvent EndTimeAdjusted()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Width in pixels from the minutes the booking covers: whole hours times BookColumnWidth, plus
    ''' the leftover minutes as BookIntervalWidth steps, rounded up from half a step.
    ''' </summary>
    Private Sub SetWidth(ByVal lbl As BookIntervalTick)
        Dim intWidth As Integer
        Dim lngDifference As Integer
        ' A matched tick measures from the booking start, or from BookStartTime when
        ' EndTimeExtendable; an unmatched tick measures from the tick's own time.
        If lbl.Matched Then
            If EndTimeExtendable Then
                lngDifference = DateDiff(DateInterval.Minute, dteBookStartTime, EndDateTime)
            Else
                lngDifference = DateDiff(DateInterval.Minute, StartDateTime, EndDateTime)
            End If
        Else
            lngDifference = DateDiff(DateInterval.Minute, lbl.DateTime, EndDateTime)
        End If
        Dim intHours As Integer
        ' Whole hours are taken by cutting the string form at the decimal point. Example: 150
        ' minutes gives 2.5, cut to 2., so 2 hours and 30 leftover minutes.
        If InStr(CStr(lngDifference / 60), ".") Then
            intHours = CInt(Mid(CStr(lngDifference / 60), 1, InStr(CStr(lngDifference / 60), ".")))
        Else
            intHours = CInt(lngDifference / 60)
        End If
        intWidth = intHours * BookColumnWidth
        lngDifference = lngDifference - (intHours * 60)
        'still calculating times when minutes are involved
        If Not lbl.MonthlyView Then
            ' Daily view adds the minute offset between booking start and tick, except for the
            ' tick named lblInterval0 when the booking starts before it.
            If lbl.Name <> "lblInterval0" OrElse StartDateTime >= lbl.DateTime Then
                ' In the special case the tick's time less one minute is used. Example: start
                ' 11:15 on a 12:00 tick adds 15 - 59, which is -44 minutes.
                If Hour(StartDateTime) = 11 AndAlso Hour(lbl.DateTime) = 12 AndAlso Minute(lbl.DateTime) = 0 OrElse Minute(StartDateTime) - Minute(lbl.DateTime) > 52 Then
                    lngDifference = lngDifference + (Minute(StartDateTime) - Minute(DateAdd(DateInterval.Minute, -1, lbl.DateTime)))
                Else
                    lngDifference = lngDifference + (Minute(StartDateTime) - Minute(lbl.DateTime))
                End If
            End If
        End If
        ' Leftover minutes become interval steps of 60 / BookColumnDivision minutes each, using
        ' floating division.
        Dim dblDifference As Double = lngDifference / (60 / BookColumnDivision)
        If InStr(CStr(dblDifference), ".") Then
            ' The integer part adds that many interval widths in both views. Example: with
            ' 15-minute steps, 40 minutes gives 2.666..., so 2 intervals.
            intWidth = intWidth + (CInt(Mid(CStr(dblDifference), 1, InStr(CStr(dblDifference), "."))) * BookIntervalWidth)
            ' The first decimal digit rounds up: 5 or more adds one interval in daily view or a
            ' whole column in monthly view; 2.666... gains one more interval.
            If CDbl(Mid(CStr(dblDifference), InStr(CStr(dblDifference), ".") + 1, 1)) >= 5 Then
                If lbl.MonthlyView Then
                    intWidth = intWidth + BookColumnWidth
                Else
                    intWidth = intWidth + BookIntervalWidth
                End If
            End If
        ElseIf Not lbl.MonthlyView Then
            ' A whole number of steps adds width only in daily view.
            intWidth = intWidth + (CInt(dblDifference) * BookIntervalWidth)
        End If
        Me.Width = intWidth
        ' A zero or negative result is replaced by a width of 2.
        If intWidth <= 0 Then
            Me.Width = 2
        End If
    End Sub

    ''' <summary>
    ''' Doubles each ampersand so a Label does not read it as a mnemonic prefix. Example: A&amp;B
    ''' becomes A&amp;&amp;B and shows as A&amp;B.
    ''' </summary>
    Private Function GetToolTipText(ByVal strText As String) As String
        Return strText.Replace("&", "&&")
    End Function

    ''' <summary>
    ''' Loads the booking details once from tellera_RES_Book_Booking_Properties into the event
    ''' label, whether called on it or on its setup/teardown label, then passes them on to the
    ''' setup/teardown label.
    ''' </summary>
    Public Sub SetProperties()
        Try
            If Not blnPropertiesSet Then
                ' The flag is set before the query, so a failed or empty load is not retried until
                ' PropertiesSet is set False.
                blnPropertiesSet = True
                Dim dac As New DataAccessComponent
                Dim pc As SqlClient.SqlParameterCollection = dac.ParameterCollection()
                Dim lbl As BookEventLabel = Nothing
                ' Me has to be one of these two types, as lbl is used without a Nothing test
                ' further down.
                If TypeOf Me Is BookEventLabel Then
                    lbl = DirectCast(Me, BookEventLabel)
                ElseIf TypeOf Me Is BookSetupTeardownLabel Then
                    lbl = DirectCast(Me, BookSetupTeardownLabel).BookingLabel
                End If
                pc.Add("@BookingID", SqlDbType.Int).Value = BookingID
                ' Results depend on the current user as well as the booking.
                pc.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                Dim dtr As DataTableReader = dac.ExecuteReader("tellera_RES_Book_Booking_Properties", pc)
                ' Only the first row is read; with no row, no field is changed.
                If dtr.Read() Then
                    ' Columns wrapped in Nz become empty strings when null; the other columns are
                    ' cast directly and need a value.
                    lbl.TimeZoneAbbreviation = CType(Functions.Nz(dtr("TimeZoneAbbreviation"), String.Empty), String)
                    ' Display text goes through GetToolTipText, while keys, flags, dates and
                    ' identifiers such as PAMID and CalendarUID are stored as read.
                    lbl.EventName = GetToolTipText(CType(Functions.Nz(dtr("EventName"), String.Empty), String))
                    lbl.GroupName = GetToolTipText(CType(dtr("GroupName"), String))
                    lbl.Room = GetToolTipText(CType(Functions.Nz(dtr("Room"), String.Empty), String))
                    lbl.Status = GetToolTipText(CType(dtr("Status"), String))
                    lbl.StatusAccess = CBool(dtr("StatusAccess"))
                    lbl.SetupType = GetToolTipText(CType(dtr("SetupType"), String))
                    lbl.EventType = GetToolTipText(CType(dtr("EventType"), String))
                    lbl.SetupCount = CInt(dtr("SetupCount"))
                    lbl.StatusID = CInt(dtr("StatusID"))
                    lbl.ChangeCounter = CInt(dtr("ChangeCounter"))
                    lbl.ContactName = GetToolTipText(CType(Functions.Nz(dtr("ContactName"), String.Empty), String))
                    lbl.ContactPhone = GetToolTipText(CType(Functions.Nz(dtr("ContactPhone"), String.Empty), String))
                    lbl.ContactFax = GetToolTipText(CType(Functions.Nz(dtr("ContactFax"), String.Empty), String))
                    lbl.ContactEmailAddress = GetToolTipText(CType(Functions.Nz(dtr("ContactEmailAddress"), String.Empty), String))
                    lbl.PhoneLabel = GetToolTipText(CType(Functions.Nz(dtr("PhoneLabel"), String.Empty), String))
                    lbl.FaxLabel = GetToolTipText(CType(Functions.Nz(dtr("FaxLabel"), String.Empty), String))
                    lbl.AltContactName = GetToolTipText(CType(Functions.Nz(dtr("AltContactName"), String.Empty), String))
                    lbl.AltContactPhone = GetToolTipText(CType(Functions.Nz(dtr("AltContactPhone"), String.Empty), String))
                    lbl.AltContactFax = GetToolTipText(CType(Functions.Nz(dtr("AltContactFax"), String.Empty), String))
                    lbl.AltContactEmailAddress = GetToolTipText(CType(Functions.Nz(dtr("AltContactEmailAddress"), String.Empty), String))
                    lbl.AltPhoneLabel = GetToolTipText(CType(Functions.Nz(dtr("AltPhoneLabel"), String.Empty), String))
                    lbl.AltFaxLabel = GetToolTipText(CType(Functions.Nz(dtr("AltFaxLabel"), String.Empty), String))
                    lbl.BillingReference = GetToolTipText(CType(Functions.Nz(dtr("BillingReference"), String.Empty), String))
                    lbl.ServiceOrdersExist = CBool(dtr("ServiceOrdersExist"))
                    lbl.OutlookAppointment = CBool(dtr("OutlookAppointment"))
                    lbl.Invoiced = CBool(dtr("Invoiced"))
                    lbl.EventCoordinator = GetToolTipText(CType(dtr("EventCoordinator"), String))
                    lbl.Salesperson = GetToolTipText(CType(dtr("Salesperson"), String))
                    lbl.PAMID = CType(Functions.Nz(dtr("PAMID"), String.Empty), String)
                    lbl.WebUserID = CInt(dtr("WebUserID"))
                    lbl.CalendarUID = CType(Functions.Nz(dtr("CalendarUID"), String.Empty), String)
                    lbl.SingleBooking = CBool(dtr("SingleBooking"))
                    lbl.ParentCrossListBookingID = CInt(dtr("ParentCrossListBookingID"))
                    lbl.MultiLocationPAM = CBool(dtr("MultiLocationPAM"))
                    lbl.MultiLocationPAMNoAccess = CBool(dtr("MultiLocationPAMNoAccess"))
                    lbl.TimeEventStartGMT = CDate(dtr("TimeEventStartGMT"))
                    lbl.TimeEventEndGMT = CDate(dtr("TimeEventEndGMT"))
                    lbl.FirstBooking = CDate(dtr("FirstBooking"))
                    lbl.LastBooking = CDate(dtr("LastBooking"))
                    lbl.TotalBookings = CInt(dtr("TotalBookings"))
                    lbl.CourseDatesID = CInt(dtr("CourseDatesID"))
                    lbl.CourseStartDate = CDate(dtr("CourseStartDate"))
                    lbl.CourseEndDate = CDate(dtr("CourseEndDate"))
                    lbl.CourseStartTime = CDate(dtr("CourseStartTime"))
                    lbl.CourseEndTime = CDate(dtr("CourseEndTime"))
                    lbl.CourseDayPattern = CStr(dtr("CourseDayPattern"))
                    lbl.DayOfWeek = CStr(dtr("DayOfWeek"))
                    lbl.RequiresCheckIn = CBool(dtr("RequiresCheckIn"))
                    lbl.CheckInMinutes = CInt(dtr("CheckInMinutes"))
                    lbl.CheckedIn = CBool(dtr("CheckedIn"))
                End If
                ' The reader is closed before the partner update, so that update runs with this
                ' query finished.
                dtr.Close()
                ' Only a label that has a setup/teardown partner passes the loaded values on.
                If lbl.SetupTeardownLabel IsNot Nothing Then
                    lbl.SetupTeardownLabel.SetBookingLabelProperties()
                End If
                dac.Dispose()
                pc = Nothing
                dtr = Nothing
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
