' Shows a booking's details as a floating panel of caption/value label pairs, hosted on a
' caller-supplied form. A caller creates it, assigns the value and caption properties, calls
' SetLabels to choose visible rows, stack them and size the panel, then calls ShowToolTip to
' attach it to the form. When it loads, a timer starts; its first tick calls GetServices, which
' may append service-order rows below the existing ones using the same running row position and
' column widths. Leaving the panel, clicking it, or moving the cursor outside the caller's mouse
' rectangle calls HideToolTip. HideToolTip stops the timer and detaches the panel from the form.
Imports TELLERA.Common.Globals

''' <summary>
''' Two-column layout: pnlField holds the caption labels and pnlValue the matching value labels, and
''' each row is a pair kept at the same Top.
''' </summary>
Public Class BookToolTip

    ''' <summary>
    ''' Position applied to the panel in the Load handler, taken from LeftOffset and TopOffset.
    ''' </summary>
    Private intLeft As Integer
    Private intTop As Integer
    ''' <summary>
    ''' These four bounds, with the X and Y offsets below, define the rectangle the adjusted cursor
    ''' must stay inside, or the MouseMove handler hides the panel.
    ''' </summary>
    Private intMouseLeft As Integer
    Private intMouseTop As Integer
    Private intMouseRight As Integer
    Private intMouseBottom As Integer
    Private intMouseXOffset As Integer
    Private intMouseYOffset As Integer
    ''' <summary>
    ''' Parsed from the BookingID text and sent as the booking parameter of the service-order query
    ''' in GetServices.
    ''' </summary>
    Private intBookingID As Integer
    ''' <summary>
    ''' Running widths of the caption and value columns, shared by SetLabels and GetServices so that
    ''' service rows can only widen the panel.
    ''' </summary>
    Private intFieldWidth As Integer
    Private intValueWidth As Integer
    ''' <summary>
    ''' Y position for the next row; SetLabels advances it by 16 per visible row and GetServices
    ''' continues from where SetLabels stopped.
    ''' </summary>
    Private intFieldTop As Integer
    ''' <summary>
    ''' Form the panel was added to by ShowToolTip, kept so HideToolTip can remove the panel from
    ''' that same form.
    ''' </summary>
    Private frmMDIForm As Form
    ''' <summary>
    ''' Chosen once in the parameterised constructor; when False, the local-time label pairs are
    ''' taken out of both panels.
    ''' </summary>
    Private blnShowLocal As Boolean
    Private blnRedraw As Boolean
    ''' <summary>
    ''' Set when the user clicks the panel or any of its labels, so the caller can tell a
    ''' click-dismiss from a mouse-leave dismiss.
    ''' </summary>
    Private blnClicked As Boolean
    ''' <summary>
    ''' Both flags must be set before SetLabels, which reads them to pick captions and visibility
    ''' rules.
    ''' </summary>
    Private blnAcademicBook As Boolean
    Private blnTermPublished As Boolean
    ''' <summary>
    ''' Gates GetServices: when False, no query is run and no service rows are added.
    ''' </summary>
    Private blnServiceOrdersExist As Boolean
    ''' <summary>
    ''' Words placed between the contact title and the colon in the phone and fax captions;
    ''' SetLabels reads them, so set them before calling it.
    ''' </summary>
    Private strPhoneLabel As String
    Private strFaxLabel As String
    Private _AltPhoneLabel As String
    Private _AltFaxLabel As String

    ''' <summary>
    ''' Only stored here; the Load handler applies the value, so setting it after the panel has
    ''' loaded has no effect on position.
    ''' </summary>
    Public WriteOnly Property LeftOffset() As Integer
        Set(ByVal intValue As Integer)
            intLeft = intValue
        End Set
    End Property

    Public WriteOnly Property TopOffset() As Integer
        Set(ByVal intValue As Integer)
            intTop = intValue
        End Set
    End Property

    ''' <summary>
    ''' The value setters below write straight into the designer value labels; visibility is decided
    ''' separately by SetLabels.
    ''' </summary>
    Public WriteOnly Property BookingDate() As String
        Set(ByVal strValue As String)
            lblDateValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property Building() As String
        Set(ByVal strValue As String)
            lblBuildingValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property Room() As String
        Set(ByVal strValue As String)
            lblRoomValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property Group() As String
        Set(ByVal strValue As String)
            lblGroupValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property EventName() As String
        Set(ByVal strValue As String)
            lblEventNameValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property Reserved() As String
        Set(ByVal strValue As String)
            lblReservedValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property EventTime() As String
        Set(ByVal strValue As String)
            lblEventTimeValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property LocalReserved() As String
        Set(ByVal strValue As String)
            lblLocalReservedValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property LocalEventTime() As String
        Set(ByVal strValue As String)
            lblLocalEventTimeValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property SetupType() As String
        Set(ByVal strValue As String)
            lblSetupTypeValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property Status() As String
        Set(ByVal strValue As String)
            lblStatusValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property ReservationID() As String
        Set(ByVal strValue As String)
            lblReservationIDValue.Text = strValue
        End Set
    End Property

    ''' <summary>
    ''' The value must be convertible by CInt (for example "42" gives 42), because the number is
    ''' kept for the service-order query as well as shown.
    ''' </summary>
    Public WriteOnly Property BookingID() As String
        Set(ByVal strValue As String)
            lblBookingIDValue.Text = strValue
            intBookingID = CInt(strValue)
        End Set
    End Property

    Public WriteOnly Property ContactName() As String
        Set(ByVal strValue As String)
            lblContactNameValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property ContactPhone() As String
        Set(ByVal strValue As String)
            lblContactPhoneValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property ContactFax() As String
        Set(ByVal strValue As String)
            lblContactFaxValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property ContactEmailAddress() As String
        Set(ByVal strValue As String)
            lblContactEmailAddressValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property AltContactName() As String
        Set(ByVal strValue As String)
            lblAltContactNameValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property AltContactPhone() As String
        Set(ByVal strValue As String)
            lblAltContactPhoneValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property AltContactFax() As String
        Set(ByVal strValue As String)
            lblAltContactFaxValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property AltContactEmailAddress() As String
        Set(ByVal strValue As String)
            lblAltContactEmailAddressValue.Text = strValue
        End Set
    End Property

    ''' <summary>
    ''' Stored rather than applied, because SetLabels builds the full contact phone caption from the
    ''' contact title plus this word.
    ''' </summary>
    Public WriteOnly Property PhoneLabel() As String
        Set(ByVal strValue As String)
            strPhoneLabel = strValue
        End Set
    End Property

    Public WriteOnly Property FaxLabel() As String
        Set(ByVal strValue As String)
            strFaxLabel = strValue
        End Set
    End Property

    ''' <summary>
    ''' Read by SetLabels for the second-contact phone and fax captions, in the same way as
    ''' PhoneLabel and FaxLabel for the first contact.
    ''' </summary>
    Public Property AltPhoneLabel As String
        Get
            Return _AltPhoneLabel
        End Get
        Set(value As String)
            _AltPhoneLabel = value
        End Set
    End Property

    Public Property AltFaxLabel As String
        Get
            Return _AltFaxLabel
        End Get
        Set(value As String)
            _AltFaxLabel = value
        End Set
    End Property

    Public WriteOnly Property BillingReference() As String
        Set(ByVal strValue As String)
            lblBillingReferenceValue.Text = strValue
        End Set
    End Property

    ''' <summary>
    ''' Besides showing Yes or No, this decides whether GetServices queries and lists service
    ''' orders.
    ''' </summary>
    Public WriteOnly Property ServiceOrdersExist() As Boolean
        Set(ByVal blnValue As Boolean)
            If blnValue = True Then
                lblServiceOrdersExistValue.Text = "Yes"
            Else
                lblServiceOrdersExistValue.Text = "No"
            End If
            blnServiceOrdersExist = blnValue
        End Set
    End Property

    Public WriteOnly Property EventType() As String
        Set(ByVal strValue As String)
            lblEventTypeValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property EventCoordinator() As String
        Set(ByVal strValue As String)
            lblEventCoordinatorValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property Salesperson() As String
        Set(ByVal strValue As String)
            lblSalespersonValue.Text = strValue
        End Set
    End Property

    ''' <summary>
    ''' Shown as Yes or No; the label only appears if the user's settings make it visible in
    ''' SetLabels.
    ''' </summary>
    Public WriteOnly Property OutlookAppointment() As Boolean
        Set(value As Boolean)
            If value = True Then
                lblOutlookAppointmentValue.Text = "Yes"
            Else
                lblOutlookAppointmentValue.Text = "No"
            End If
        End Set
    End Property

    Public WriteOnly Property FirstBooking() As String
        Set(ByVal strValue As String)
            lblFirstBookingValue.Text = strValue
        End Set
    End Property

    Public WriteOnly Property LastBooking() As String
        Set(ByVal strValue As String)
            lblLastBookingValue.Text = strValue
        End Set
    End Property

    ''' <summary>
    ''' Shown as the decimal text of the count, for example 7 becomes "7".
    ''' </summary>
    Public WriteOnly Property TotalBookings() As Integer
        Set(ByVal intValue As Integer)
            lblTotalBookingsValue.Text = CStr(intValue)
        End Set
    End Property

    ''' <summary>
    ''' Only displayed when the booking passed to SetLabels requires check-in; otherwise this row
    ''' stays hidden.
    ''' </summary>
    Public WriteOnly Property CheckedIn() As Boolean
        Set(value As Boolean)
            If value = True Then
                lblCheckedInValue.Text = "Yes"
            Else
                lblCheckedInValue.Text = "No"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Cleared by the parameterised constructor and otherwise only stored and returned here, for
    ''' use by the caller.
    ''' </summary>
    Public Property ReDraw() As Boolean
        Get
            ReDraw = blnRedraw
        End Get

        Set(ByVal blnValue As Boolean)
            blnRedraw = blnValue
        End Set
    End Property

    ''' <summary>
    ''' The Mouse* setters only store values; the comparison happens in the MouseMove handler on
    ''' each cursor move.
    ''' </summary>
    Public WriteOnly Property MouseLeft() As Integer
        Set(ByVal intValue As Integer)
            intMouseLeft = intValue
        End Set
    End Property

    Public WriteOnly Property MouseTop() As Integer
        Set(ByVal intValue As Integer)
            intMouseTop = intValue
        End Set
    End Property

    Public WriteOnly Property MouseRight() As Integer
        Set(ByVal intValue As Integer)
            intMouseRight = intValue
        End Set
    End Property

    Public WriteOnly Property MouseBottom() As Integer
        Set(ByVal intValue As Integer)
            intMouseBottom = intValue
        End Set
    End Property

    Public WriteOnly Property MouseXOffset() As Integer
        Set(ByVal intValue As Integer)
            intMouseXOffset = intValue
        End Set
    End Property

    Public WriteOnly Property MouseYOffset() As Integer
        Set(ByVal intValue As Integer)
            intMouseYOffset = intValue
        End Set
    End Property

    ''' <summary>
    ''' Readable by the caller after the panel is hidden; only the click handler sets it here.
    ''' </summary>
    Public Property Clicked() As Boolean
        Get
            Clicked = blnClicked
        End Get

        Set(ByVal blnValue As Boolean)
            blnClicked = blnValue
        End Set
    End Property

    ''' <summary>
    ''' Chooses between the academic rule set and the general rule set in SetLabels, and also
    ''' renames several captions.
    ''' </summary>
    Public Property AcademicBook() As Boolean
        Get
            AcademicBook = blnAcademicBook
        End Get
        Set(value As Boolean)
            blnAcademicBook = value
        End Set
    End Property

    ''' <summary>
    ''' Only meaningful for academic bookings: False applies the unpublished visibility settings and
    ''' relabels the group as instructor.
    ''' </summary>
    Public WriteOnly Property TermPublished() As Boolean
        Set(ByVal blnValue As Boolean)
            blnTermPublished = blnValue
        End Set
    End Property

    ''' <summary>
    ''' Applies the stored offsets and starts the timer whose first tick loads service orders, so
    ''' the query runs after the panel has loaded.
    ''' </summary>
    Private Sub BookToolTip_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Left = intLeft
        Top = intTop
        tmrServices.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaving the panel's own surface hides it; moving onto a child label is covered by the
    ''' MouseMove bounds check instead.
    ''' </summary>
    Private Sub BookToolTip_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        HideToolTip()
    End Sub

    ''' <summary>
    ''' Also wired to every child label, in SetLabels and GetServices, so a click anywhere on the
    ''' panel records the click and hides it.
    ''' </summary>
    Private Sub BookToolTip_Click(sender As Object, e As EventArgs) Handles pnlValue.Click, pnlField.Click, Me.Click
        blnClicked = True
        HideToolTip()
    End Sub

    ''' <summary>
    ''' MousePosition is in screen coordinates; adding the offsets maps it into the caller's
    ''' coordinate space before comparing with the bounds. Example: left 100, right 200, X offset
    ''' -50; a cursor at X 260 gives 210, which is beyond 200, so the panel hides.
    ''' </summary>
    Private Sub BookToolTip_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlValue.MouseMove, pnlField.MouseMove, Me.MouseMove
        Try
            If MousePosition.X + intMouseXOffset < intMouseLeft OrElse MousePosition.X + intMouseXOffset > intMouseRight _
                OrElse MousePosition.Y + intMouseYOffset < intMouseTop OrElse MousePosition.Y + intMouseYOffset > intMouseBottom Then
                HideToolTip()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' GetServices turns the timer off first, so this tick acts once per showing.
    ''' </summary>
    Private Sub tmrServices_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrServices.Tick
        GetServices()
    End Sub

    ''' <summary>
    ''' Keeps every designer label and leaves local-time display off, since blnShowLocal stays
    ''' False.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Use this overload to control the local-time rows; the choice cannot change later because the
    ''' removed labels are not put back.
    ''' </summary>
    Public Sub New(ByVal blnShowLocalTimes As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            blnShowLocal = blnShowLocalTimes
            blnRedraw = False

            ' Removing, rather than hiding, keeps these pairs out of the width loops in SetLabels
            ' and out of the click and move wiring, which only walk the panels' current controls.
            If blnShowLocal = False Then
                pnlField.Controls.Remove(lblLocalReserved)
                pnlField.Controls.Remove(lblLocalEventTime)
                pnlValue.Controls.Remove(lblLocalReservedValue)
                pnlValue.Controls.Remove(lblLocalEventTimeValue)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Must run after all caption-related properties (phone and fax words, AcademicBook,
    ''' TermPublished) are set. The order is: captions, then visibility, then stacking rows, then
    ''' column widths, then event wiring. A null booking just hides the check-in row.
    ''' </summary>
    Public Sub SetLabels(ByVal booking As Common.Controls.BookLabel)
        Dim lblItem As Label

        Try
            ' Captions come from the shared settings object, so renamed buildings, rooms, groups
            ' and contacts appear here without code changes.
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & ":"
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & ":"
            lblContactName.Text = Variables.TELLERASettings.FirstContactTitle & " Name:"
            ' Built from the contact title plus the caller's phone word, so with an empty
            ' PhoneLabel the caption ends in a space before the colon.
            lblContactPhone.Text = Variables.TELLERASettings.FirstContactTitle & " " & strPhoneLabel & ":"
            lblContactFax.Text = Variables.TELLERASettings.FirstContactTitle & " " & strFaxLabel & ":"
            lblContactEmailAddress.Text = Variables.TELLERASettings.FirstContactTitle & " Email Address:"
            lblAltContactName.Text = Variables.TELLERASettings.SecondContactTitle & " Name:"
            lblAltContactPhone.Text = Variables.TELLERASettings.SecondContactTitle & " " & AltPhoneLabel & ":"
            lblAltContactFax.Text = Variables.TELLERASettings.SecondContactTitle & " " & AltFaxLabel & ":"
            lblAltContactEmailAddress.Text = Variables.TELLERASettings.SecondContactTitle & " Email Address:"
            lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
            lblEventCoordinator.Text = Variables.TELLERASettings.EventCoordinatorTitle & ":"
            lblSalesperson.Text = Variables.TELLERASettings.SalespersonTitle & ":"

            ' Academic bookings overwrite some general captions set just above; for example the
            ' event name row becomes Course.
            If blnAcademicBook Then
                lblEventName.Text = "Course:"
                lblSetupType.Text = "Enrollment:"

                If Not blnTermPublished Then
                    lblGroup.Text = "Instructor:"
                    lblEventTime.Text = "Time:"

                Else
                    ' For a published term the first contact is shown as the instructor, so its
                    ' four captions are rewritten.
                    lblContactName.Text = "Instructor Name:"
                    lblContactPhone.Text = "Instructor " & strPhoneLabel & ":"
                    lblContactFax.Text = "Instructor " & strFaxLabel & ":"
                    lblContactEmailAddress.Text = "Instructor Email Address:"
                    lblEventTime.Text = "Course Time:"
                End If

                ' Hide / unhide fields based on user permissions
                If Not blnTermPublished Then
                    ' Unpublished academic bookings use a separate, narrower set of user settings;
                    ' only date, building, room, instructor, course title, time and setup can
                    ' appear.
                    lblDate.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowDate
                    lblDateValue.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowDate
                    lblBuilding.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowBuilding
                    lblBuildingValue.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowBuilding
                    lblRoom.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowRoom
                    lblRoomValue.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowRoom
                    lblGroup.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowInstructor
                    lblGroupValue.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowInstructor
                    lblEventName.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowCourseTitle
                    lblEventNameValue.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowCourseTitle
                    ' Reserved time, status, IDs, contacts, billing and booking history are always
                    ' hidden for unpublished terms, whatever the user's settings.
                    lblReserved.Visible = False
                    lblReservedValue.Visible = False
                    lblEventTime.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowTime
                    lblEventTimeValue.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowTime
                    lblSetupType.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowSetup
                    lblSetupTypeValue.Visible = Variables.TELLERAUser.AcademicBookTipUnpublishedShowSetup
                    lblStatus.Visible = False
                    lblStatusValue.Visible = False
                    lblReservationID.Visible = False
                    lblReservationIDValue.Visible = False
                    lblBookingID.Visible = False
                    lblBookingIDValue.Visible = False
                    lblContactName.Visible = False
                    lblContactNameValue.Visible = False
                    lblContactPhone.Visible = False
                    lblContactPhoneValue.Visible = False
                    lblContactFax.Visible = False
                    lblContactFaxValue.Visible = False
                    lblContactEmailAddress.Visible = False
                    lblContactEmailAddressValue.Visible = False
                    lblAltContactName.Visible = False
                    lblAltContactNameValue.Visible = False
                    lblAltContactPhone.Visible = False
                    lblAltContactPhoneValue.Visible = False
                    lblAltContactFax.Visible = False
                    lblAltContactFaxValue.Visible = False
                    lblAltContactEmailAddress.Visible = False
                    lblAltContactEmailAddressValue.Visible = False
                    lblBillingReference.Visible = False
                    lblBillingReferenceValue.Visible = False
                    lblServiceOrdersExist.Visible = False
                    lblServiceOrdersExistValue.Visible = False
                    lblEventType.Visible = False
                    lblEventTypeValue.Visible = False
                    lblEventCoordinator.Visible = False
                    lblEventCoordinatorValue.Visible = False
                    lblSalesperson.Visible = False
                    lblSalespersonValue.Visible = False
                    lblOutlookAppointment.Visible = False
                    lblOutlookAppointmentValue.Visible = False
                    lblFirstBooking.Visible = False
                    lblFirstBookingValue.Visible = False
                    lblLastBooking.Visible = False
                    lblLastBookingValue.Visible = False
                    lblTotalBookings.Visible = False
                    lblTotalBookingsValue.Visible = False
                Else
                    ' Published academic bookings follow the user's academic settings for each
                    ' row, except the second contact.
                    lblDate.Visible = Variables.TELLERAUser.AcademicBookTipShowDate
                    lblDateValue.Visible = Variables.TELLERAUser.AcademicBookTipShowDate
                    lblBuilding.Visible = Variables.TELLERAUser.AcademicBookTipShowBuilding
                    lblBuildingValue.Visible = Variables.TELLERAUser.AcademicBookTipShowBuilding
                    lblRoom.Visible = Variables.TELLERAUser.AcademicBookTipShowRoom
                    lblRoomValue.Visible = Variables.TELLERAUser.AcademicBookTipShowRoom
                    lblGroup.Visible = Variables.TELLERAUser.AcademicBookTipShowGroup
                    lblGroupValue.Visible = Variables.TELLERAUser.AcademicBookTipShowGroup
                    lblEventName.Visible = Variables.TELLERAUser.AcademicBookTipShowEventName
                    lblEventNameValue.Visible = Variables.TELLERAUser.AcademicBookTipShowEventName
                    lblReserved.Visible = Variables.TELLERAUser.AcademicBookTipShowReservedTime
                    lblReservedValue.Visible = Variables.TELLERAUser.AcademicBookTipShowReservedTime
                    lblEventTime.Visible = Variables.TELLERAUser.AcademicBookTipShowEventTime
                    lblEventTimeValue.Visible = Variables.TELLERAUser.AcademicBookTipShowEventTime
                    lblSetupType.Visible = Variables.TELLERAUser.AcademicBookTipShowSetup
                    lblSetupTypeValue.Visible = Variables.TELLERAUser.AcademicBookTipShowSetup
                    lblStatus.Visible = Variables.TELLERAUser.AcademicBookTipShowStatus
                    lblStatusValue.Visible = Variables.TELLERAUser.AcademicBookTipShowStatus
                    lblReservationID.Visible = Variables.TELLERAUser.AcademicBookTipShowReservationID
                    lblReservationIDValue.Visible = Variables.TELLERAUser.AcademicBookTipShowReservationID
                    lblBookingID.Visible = Variables.TELLERAUser.AcademicBookTipShowBookingID
                    lblBookingIDValue.Visible = Variables.TELLERAUser.AcademicBookTipShowBookingID
                    lblContactName.Visible = Variables.TELLERAUser.AcademicBookTipShowContactName
                    lblContactNameValue.Visible = Variables.TELLERAUser.AcademicBookTipShowContactName
                    lblContactPhone.Visible = Variables.TELLERAUser.AcademicBookTipShowContactPhone
                    lblContactPhoneValue.Visible = Variables.TELLERAUser.AcademicBookTipShowContactPhone
                    lblContactFax.Visible = Variables.TELLERAUser.AcademicBookTipShowContactFax
                    lblContactFaxValue.Visible = Variables.TELLERAUser.AcademicBookTipShowContactFax
                    lblContactEmailAddress.Visible = Variables.TELLERAUser.AcademicBookTipShowContactEmailAddress
                    lblContactEmailAddressValue.Visible = Variables.TELLERAUser.AcademicBookTipShowContactEmailAddress
                    ' The second contact never shows for academic bookings, as the first contact
                    ' doubles as the instructor.
                    lblAltContactName.Visible = False
                    lblAltContactNameValue.Visible = False
                    lblAltContactPhone.Visible = False
                    lblAltContactPhoneValue.Visible = False
                    lblAltContactFax.Visible = False
                    lblAltContactFaxValue.Visible = False
                    lblAltContactEmailAddress.Visible = False
                    lblAltContactEmailAddressValue.Visible = False
                    lblBillingReference.Visible = Variables.TELLERAUser.AcademicBookTipShowBillingReference
                    lblBillingReferenceValue.Visible = Variables.TELLERAUser.AcademicBookTipShowBillingReference
                    lblServiceOrdersExist.Visible = Variables.TELLERAUser.AcademicBookTipShowServiceOrdersExist
                    lblServiceOrdersExistValue.Visible = Variables.TELLERAUser.AcademicBookTipShowServiceOrdersExist
                    lblEventType.Visible = Variables.TELLERAUser.AcademicBookTipShowEventType
                    lblEventTypeValue.Visible = Variables.TELLERAUser.AcademicBookTipShowEventType
                    lblEventCoordinator.Visible = Variables.TELLERAUser.AcademicBookTipShowEventCoordinator
                    lblEventCoordinatorValue.Visible = Variables.TELLERAUser.AcademicBookTipShowEventCoordinator
                    lblSalesperson.Visible = Variables.TELLERAUser.AcademicBookTipShowSalesperson
                    lblSalespersonValue.Visible = Variables.TELLERAUser.AcademicBookTipShowSalesperson
                    lblOutlookAppointment.Visible = Variables.TELLERAUser.AcademicBookTipShowOutlookAppointment
                    lblOutlookAppointmentValue.Visible = Variables.TELLERAUser.AcademicBookTipShowOutlookAppointment
                    lblFirstBooking.Visible = Variables.TELLERAUser.AcademicBookTipShowFirstBooking
                    lblFirstBookingValue.Visible = Variables.TELLERAUser.AcademicBookTipShowFirstBooking
                    lblLastBooking.Visible = Variables.TELLERAUser.AcademicBookTipShowLastBooking
                    lblLastBookingValue.Visible = Variables.TELLERAUser.AcademicBookTipShowLastBooking
                    lblTotalBookings.Visible = Variables.TELLERAUser.AcademicBookTipShowTotalBookings
                    lblTotalBookingsValue.Visible = Variables.TELLERAUser.AcademicBookTipShowTotalBookings
                End If

            Else
                ' Non-academic bookings use the general per-user settings for every row, with no
                ' fixed exceptions.
                lblDate.Visible = Variables.TELLERAUser.BookTipShowDate
                lblDateValue.Visible = Variables.TELLERAUser.BookTipShowDate
                lblBuilding.Visible = Variables.TELLERAUser.BookTipShowBuilding
                lblBuildingValue.Visible = Variables.TELLERAUser.BookTipShowBuilding
                lblRoom.Visible = Variables.TELLERAUser.BookTipShowRoom
                lblRoomValue.Visible = Variables.TELLERAUser.BookTipShowRoom
                lblGroup.Visible = Variables.TELLERAUser.BookTipShowGroup
                lblGroupValue.Visible = Variables.TELLERAUser.BookTipShowGroup
                lblEventName.Visible = Variables.TELLERAUser.BookTipShowEventName
                lblEventNameValue.Visible = Variables.TELLERAUser.BookTipShowEventName
                lblReserved.Visible = Variables.TELLERAUser.BookTipShowReservedTime
                lblReservedValue.Visible = Variables.TELLERAUser.BookTipShowReservedTime
                lblEventTime.Visible = Variables.TELLERAUser.BookTipShowEventTime
                lblEventTimeValue.Visible = Variables.TELLERAUser.BookTipShowEventTime
                lblSetupType.Visible = Variables.TELLERAUser.BookTipShowSetup
                lblSetupTypeValue.Visible = Variables.TELLERAUser.BookTipShowSetup
                lblStatus.Visible = Variables.TELLERAUser.BookTipShowStatus
                lblStatusValue.Visible = Variables.TELLERAUser.BookTipShowStatus
                lblReservationID.Visible = Variables.TELLERAUser.BookTipShowReservationID
                lblReservationIDValue.Visible = Variables.TELLERAUser.BookTipShowReservationID
                lblBookingID.Visible = Variables.TELLERAUser.BookTipShowBookingID
                lblBookingIDValue.Visible = Variables.TELLERAUser.BookTipShowBookingID
                lblContactName.Visible = Variables.TELLERAUser.BookTipShowContactName
                lblContactNameValue.Visible = Variables.TELLERAUser.BookTipShowContactName
                lblContactPhone.Visible = Variables.TELLERAUser.BookTipShowContactPhone
                lblContactPhoneValue.Visible = Variables.TELLERAUser.BookTipShowContactPhone
                lblContactFax.Visible = Variables.TELLERAUser.BookTipShowContactFax
                lblContactFaxValue.Visible = Variables.TELLERAUser.BookTipShowContactFax
                lblContactEmailAddress.Visible = Variables.TELLERAUser.BookTipShowContactEmailAddress
                lblContactEmailAddressValue.Visible = Variables.TELLERAUser.BookTipShowContactEmailAddress
                lblAltContactName.Visible = Variables.TELLERAUser.BookTipShowAltContactName
                lblAltContactNameValue.Visible = Variables.TELLERAUser.BookTipShowAltContactName
                lblAltContactPhone.Visible = Variables.TELLERAUser.BookTipShowAltContactPhone
                lblAltContactPhoneValue.Visible = Variables.TELLERAUser.BookTipShowAltContactPhone
                lblAltContactFax.Visible = Variables.TELLERAUser.BookTipShowAltContactFax
                lblAltContactFaxValue.Visible = Variables.TELLERAUser.BookTipShowAltContactFax
                lblAltContactEmailAddress.Visible = Variables.TELLERAUser.BookTipShowAltContactEmailAddress
                lblAltContactEmailAddressValue.Visible = Variables.TELLERAUser.BookTipShowAltContactEmailAddress
                lblBillingReference.Visible = Variables.TELLERAUser.BookTipShowBillingReference
                lblBillingReferenceValue.Visible = Variables.TELLERAUser.BookTipShowBillingReference
                lblServiceOrdersExist.Visible = Variables.TELLERAUser.BookTipShowServiceOrdersExist
                lblServiceOrdersExistValue.Visible = Variables.TELLERAUser.BookTipShowServiceOrdersExist
                lblEventType.Visible = Variables.TELLERAUser.BookTipShowEventType
                lblEventTypeValue.Visible = Variables.TELLERAUser.BookTipShowEventType
                lblEventCoordinator.Visible = Variables.TELLERAUser.BookTipShowEventCoordinator
                lblEventCoordinatorValue.Visible = Variables.TELLERAUser.BookTipShowEventCoordinator
                lblSalesperson.Visible = Variables.TELLERAUser.BookTipShowSalesperson
                lblSalespersonValue.Visible = Variables.TELLERAUser.BookTipShowSalesperson
                lblOutlookAppointment.Visible = Variables.TELLERAUser.BookTipShowOutlookAppointment
                lblOutlookAppointmentValue.Visible = Variables.TELLERAUser.BookTipShowOutlookAppointment
                lblFirstBooking.Visible = Variables.TELLERAUser.BookTipShowFirstBooking
                lblFirstBookingValue.Visible = Variables.TELLERAUser.BookTipShowFirstBooking
                lblLastBooking.Visible = Variables.TELLERAUser.BookTipShowLastBooking
                lblLastBookingValue.Visible = Variables.TELLERAUser.BookTipShowLastBooking
                lblTotalBookings.Visible = Variables.TELLERAUser.BookTipShowTotalBookings
                lblTotalBookingsValue.Visible = Variables.TELLERAUser.BookTipShowTotalBookings
            End If

            ' Check-in rows depend on the booking object rather than on user settings; the null
            ' check lets callers pass Nothing safely.
            If booking IsNot Nothing AndAlso booking.RequiresCheckIn = True Then
                lblCheckedIn.Visible = True
                lblCheckedInValue.Visible = True
            Else
                lblCheckedIn.Visible = False
                lblCheckedInValue.Visible = False
            End If

            ' top position all the controls
            If lblDate.Visible Then
                ' The date row keeps its designer position and reserves the first 16 pixels; if it
                ' is hidden, the next visible row starts at the current intFieldTop, which is zero
                ' on a new instance. Example: date, building and room visible gives building at
                ' 16, room at 32, and intFieldTop 48.
                intFieldTop = 16
            End If
            ' Each visible pair is placed at the running Top, then the Top grows by a fixed
            ' 16-pixel row height; hidden pairs take no space.
            If lblBuilding.Visible Then
                lblBuilding.Top = intFieldTop
                lblBuildingValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblRoom.Visible Then
                lblRoom.Top = intFieldTop
                lblRoomValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblGroup.Visible Then
                lblGroup.Top = intFieldTop
                lblGroupValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblEventName.Visible Then
                lblEventName.Top = intFieldTop
                lblEventNameValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblContactName.Visible Then
                lblContactName.Top = intFieldTop
                lblContactNameValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblContactPhone.Visible Then
                lblContactPhone.Top = intFieldTop
                lblContactPhoneValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblContactFax.Visible Then
                lblContactFax.Top = intFieldTop
                lblContactFaxValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblContactEmailAddress.Visible Then
                lblContactEmailAddress.Top = intFieldTop
                lblContactEmailAddressValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblAltContactName.Visible Then
                lblAltContactName.Top = intFieldTop
                lblAltContactNameValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblAltContactPhone.Visible Then
                lblAltContactPhone.Top = intFieldTop
                lblAltContactPhoneValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblAltContactFax.Visible Then
                lblAltContactFax.Top = intFieldTop
                lblAltContactFaxValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblAltContactEmailAddress.Visible Then
                lblAltContactEmailAddress.Top = intFieldTop
                lblAltContactEmailAddressValue.Top = intFieldTop
                intFieldTop += 16
            End If
            ' Stacking order differs from the order of the visibility code: reserved and event
            ' times come after the contacts.
            If lblReserved.Visible Then
                lblReserved.Top = intFieldTop
                lblReservedValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblEventTime.Visible Then
                lblEventTime.Top = intFieldTop
                lblEventTimeValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblSetupType.Visible Then
                lblSetupType.Top = intFieldTop
                lblSetupTypeValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblStatus.Visible Then
                lblStatus.Top = intFieldTop
                lblStatusValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblReservationID.Visible Then
                lblReservationID.Top = intFieldTop
                lblReservationIDValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblBookingID.Visible Then
                lblBookingID.Top = intFieldTop
                lblBookingIDValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblBillingReference.Visible Then
                lblBillingReference.Top = intFieldTop
                lblBillingReferenceValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblServiceOrdersExist.Visible Then
                lblServiceOrdersExist.Top = intFieldTop
                lblServiceOrdersExistValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblEventType.Visible Then
                lblEventType.Top = intFieldTop
                lblEventTypeValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblEventCoordinator.Visible Then
                lblEventCoordinator.Top = intFieldTop
                lblEventCoordinatorValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblSalesperson.Visible Then
                lblSalesperson.Top = intFieldTop
                lblSalespersonValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblOutlookAppointment.Visible Then
                lblOutlookAppointment.Top = intFieldTop
                lblOutlookAppointmentValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblFirstBooking.Visible Then
                lblFirstBooking.Top = intFieldTop
                lblFirstBookingValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblLastBooking.Visible Then
                lblLastBooking.Top = intFieldTop
                lblLastBookingValue.Top = intFieldTop
                intFieldTop += 16
            End If
            If lblTotalBookings.Visible Then
                lblTotalBookings.Top = intFieldTop
                lblTotalBookingsValue.Top = intFieldTop
                intFieldTop += 16
            End If
            ' Check-in is the last fixed row, so service rows added later by GetServices appear
            ' below it.
            If lblCheckedIn.Visible Then
                lblCheckedIn.Top = intFieldTop
                lblCheckedInValue.Top = intFieldTop
                intFieldTop += 16
            End If
            ' Each local-time row is placed only when its main time row is visible, directly after
            ' the check-in row.
            If blnShowLocal Then
                If lblReserved.Visible Then
                    lblLocalReserved.Top = intFieldTop
                    lblLocalReservedValue.Top = intFieldTop
                    intFieldTop += 16
                End If
                If lblEventTime.Visible Then
                    lblLocalEventTime.Top = intFieldTop
                    lblLocalEventTimeValue.Top = intFieldTop
                    intFieldTop += 16
                End If
            End If

            ' Set the width to be the widest label in the groupbox.
            For Each lblItem In pnlField.Controls
                ' The loop variable is typed as Label, so every control in pnlField must be a
                ' Label; the widest visible caption sets the column width.
                If lblItem.Visible AndAlso lblItem.Width > intFieldWidth Then
                    intFieldWidth = lblItem.Width
                End If
            Next lblItem

            ' The caption column is sized exactly to its widest visible label, so the value column
            ' starts right after it.
            pnlField.Width = intFieldWidth

            ' Only visible value labels count toward the value column width.
            For Each lblItem In pnlValue.Controls
                ' Like the caption loop, this needs every control in pnlValue to be a Label.
                If lblItem.Visible AndAlso lblItem.Width > intValueWidth Then
                    intValueWidth = lblItem.Width
                End If
            Next

            ' Label only accounts for 500 characters in autoellipsis.
            ' So to force Label to measure the rest, we limit the label width to 500 characters and let the other values pour out.
            ' The 500 is just a rough estimate, the actual char width is around 250 (minus spaces).
            If intValueWidth > 500 Then
                ' Example: a widest value of 730 pixels is capped to 500, so the panel becomes the
                ' caption column width plus 500.
                intValueWidth = 500
            End If

            ' Width is the sum of both columns, and Height is the stacked rows plus a 2-pixel
            ' margin; GetServices recomputes both the same way.
            Width = pnlField.Width + intValueWidth
            Height = intFieldTop + 2

            ' Child labels would otherwise consume clicks and moves themselves, so each one
            ' forwards to the panel's own handlers.
            For Each ctlControl As Control In pnlField.Controls
                AddHandler ctlControl.Click, AddressOf BookToolTip_Click
                AddHandler ctlControl.MouseMove, AddressOf BookToolTip_MouseMove
            Next

            For Each ctlControl As Control In pnlValue.Controls
                AddHandler ctlControl.Click, AddressOf BookToolTip_Click
                AddHandler ctlControl.MouseMove, AddressOf BookToolTip_MouseMove
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when frmMDI is Nothing. Otherwise the panel becomes a child control of that
    ''' form and is raised above its other controls.
    ''' </summary>
    Public Sub ShowToolTip(ByVal frmMDI As Form)
        Try
            If frmMDI IsNot Nothing Then
                frmMDIForm = frmMDI
                ' The form is remembered first so that HideToolTip can later remove the panel from
                ' it.
                frmMDIForm.Controls.Add(Me)
                BringToFront()
                Visible = True

                ' Only the right edge is corrected. Example: Left 900, Width 300, form width 1000
                ' means 1200 overflows, so Left drops by 220 to 680, leaving 20 pixels before the
                ' edge.
                If Left + Width > frmMDI.Width Then
                    Left -= Left + Width - frmMDI.Width + 20
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Can run several times in a row (mouse leave, click, move), so each step must tolerate the
    ''' panel already being hidden or detached.
    ''' </summary>
    Public Sub HideToolTip()
        Try
            Visible = False
            ' Stopping the timer keeps a panel hidden before its first tick from running the
            ' service query afterwards.
            tmrServices.Enabled = False
            ' The Contains check makes repeat calls harmless and skips removal when ShowToolTip
            ' never attached the panel.
            If frmMDIForm IsNot Nothing AndAlso frmMDIForm.Controls.Contains(Me) Then
                frmMDIForm.Controls.Remove(Me)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one caption/value row per service-order record below the existing rows, then widens
    ''' and heightens the panel to fit. Rows are measured with the panel's Graphics, because new
    ''' auto-size labels have not been laid out when their width is needed.
    ''' </summary>
    Private Sub GetServices()
        Dim objDA As Common.DataAccessComponent
        Dim prcSqlParams As SqlClient.SqlParameterCollection
        Dim dvServices As DataView
        Dim lblCategory As Label
        Dim lblItem As Label
        Dim bFirst As Boolean
        Try
            ' Disabling before anything else keeps this a one-shot load, even when it exits early
            ' or fails.
            tmrServices.Enabled = False
            If blnServiceOrdersExist = False Then Exit Sub

            objDA = New Common.DataAccessComponent
            prcSqlParams = objDA.ParameterCollection
            ' The booking number comes from the BookingID property and the user from the shared
            ' current user.
            prcSqlParams.Add("@BookingID", SqlDbType.Int).Value = intBookingID
            prcSqlParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            ' The rows are read in the order this view presents them; only the Category,
            ' CategoryType, Service and Start columns are used below.
            dvServices = objDA.Retrieve("tellera_RES_Navigator_ServiceOrders", "Category, Start", "Deleted=0", prcSqlParams)

            lblCategory = Nothing
            lblItem = Nothing

            ' One Graphics object serves all measurements in the loop and is disposed by the Using
            ' block.
            Using g As System.Drawing.Graphics = CreateGraphics()
            For Each drv As DataRowView In dvServices
                lblCategory = New System.Windows.Forms.Label()
                lblItem = New System.Windows.Forms.Label()

                lblCategory.AutoSize = True
                lblItem.AutoSize = True

                ' Each new row starts at the running Top left by SetLabels, so services stack
                ' below the check-in or local-time rows.
                lblCategory.Top = intFieldTop
                lblItem.Top = intFieldTop

                ' Only the first row gets the Services caption; later rows have blank captions, so
                ' the values form a list under that heading.
                If Not bFirst Then
                    bFirst = True
                    lblCategory.Text = "Services:"
                    ' The measured width plus 8 pixels widens the caption column only if it is
                    ' wider than the current one.
                    Dim sngCategoryWidth As Single = g.MeasureString(lblCategory.Text, lblCategory.Font).Width
                    If sngCategoryWidth > intFieldWidth Then
                        intFieldWidth = CInt(sngCategoryWidth + 8)
                    End If
                End If

                ' CategoryType decides the format. For CAT and RSO the service name and start
                ' time, in the user's time format, are appended after " - "; other types show only
                ' the category.
                lblItem.Text = CStr(drv("Category"))
                Select Case drv("CategoryType").ToString()
                    Case "CAT", "RSO" ' add the service and time
                        lblItem.Text &= " - " & drv("Service")
                        lblItem.Text &= " " & Format(drv("Start"), Variables.TELLERAUser.FormatTime)
                End Select

                ' Value widths grow by measurement plus 8 pixels with no 500 cap, so a long
                ' service line widens the panel beyond the limit SetLabels applies.
                Dim sngItemWidth As Single = g.MeasureString(lblItem.Text, lblItem.Font).Width
                If sngItemWidth > intValueWidth Then
                    intValueWidth = CInt(sngItemWidth + 8)
                End If

                ' Dynamic labels get the same click and move forwarding as the designer labels, so
                ' dismissal works over service rows too.
                AddHandler lblCategory.Click, AddressOf BookToolTip_Click
                AddHandler lblCategory.MouseMove, AddressOf BookToolTip_MouseMove

                AddHandler lblItem.Click, AddressOf BookToolTip_Click
                AddHandler lblItem.MouseMove, AddressOf BookToolTip_MouseMove

                pnlField.Controls.Add(lblCategory)
                pnlValue.Controls.Add(lblItem)
                ' Same 16-pixel row step as SetLabels, which keeps caption and value rows aligned.
                intFieldTop += 16
            Next
            End Using

            ' With zero records nothing was added, and these lines reapply the same widths and
            ' height that SetLabels set.
            pnlField.Width = intFieldWidth
            Width = pnlField.Width + intValueWidth
            Height = intFieldTop + 2

            ' The view and data-access object are released only on success; when an exception
            ' occurs, control goes straight to the handler.
            dvServices.Dispose()
            dvServices = Nothing
            objDA.Dispose()
            objDA = Nothing
            prcSqlParams = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
