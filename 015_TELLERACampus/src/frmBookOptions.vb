' Lets the user view and change academic booking preferences held on TELLERAUser, with control
' captions built from the configurable titles in TELLERASettings. When the form loads, FillForm
' copies captions and current values into check boxes, radio buttons, a time picker, a colour
' label and two checkable tool-tip lists, and nothing is stored while the user edits. OK runs
' SaveOptions, which reads every control back into TELLERAUser and closes with an OK result.
' Cancel closes without writing anything. The tool-tip list item texts added in SetToolTipDisplay
' are the keys SaveOptions matches to decide which preference each check mark sets.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

Partial Public Class frmBookOptions
    Inherits GenericForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' FillForm must run only once per form instance, because SetToolTipDisplay appends list items
    ''' without clearing; a second call would leave each tool-tip entry in the list twice.
    ''' </summary>
    Private Sub frmBookOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All controls are filled from TELLERAUser and TELLERASettings once, when the form loads.
        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closes without calling SaveOptions, so every edit made in the dialog, including a newly
        ' picked highlight colour, is discarded and TELLERAUser keeps its earlier values.
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' All validation and writing happen in SaveOptions, which also closes the form on success;
        ' if it fails, the form stays open with the user's edits intact.
        SaveOptions()

    End Sub

    ''' <summary>
    ''' The label's BackColor holds the chosen highlight colour until SaveOptions copies it to
    ''' TELLERAUser, so the label doubles as the pending value.
    ''' </summary>
    Private Sub btnHighlightColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHighlightColor.Click

        Try

            ' Seeding the dialog with the current label colour means it opens on that colour, and
            ' cancelling leaves the label unchanged.
            clrHighlight.Color = lblHighlightColor.BackColor

            ' Only an OK result replaces the colour; closing the colour dialog any other way keeps
            ' the previous one.
            If clrHighlight.ShowDialog(Me) = DialogResult.OK Then

                lblHighlightColor.BackColor = clrHighlight.Color

            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Captions come from TELLERASettings titles and values from TELLERAUser; no preference is
    ''' changed here.
    ''' </summary>
    Private Sub FillForm()

        Try

            ' Captions embed the configured building, room and group titles, so they follow
            ' whatever names TELLERASettings holds instead of fixed wording.
            chkShowAllBuilding.Text = "Show '(all)' in " & TELLERASettings.BuildingTitleSingular & " List"
            chkInstructorShowBuilding.Text = "Show " & TELLERASettings.BuildingTitleSingular & " in Instructor Bookings"
            chkInstructorShowRoom.Text = "Show " & TELLERASettings.RoomTitleSingular & " in Instructor Bookings"
            rdoGroup.Text = TELLERASettings.GroupTitleSingular & "/Instructor"
            chkStartupAlwaysPrompt.Text = "Always Prompt For " & TELLERASettings.BuildingTitleSingular & " On Startup"
            gbRoomDisplay.Text = TELLERASettings.RoomTitleSingular & " Display"
            gbBuildingDisplay.Text = TELLERASettings.BuildingTitleSingular & " Display"
            rdoRoomCode.Text = TELLERASettings.RoomTitleSingular & " Code"
            rdoRoomDescription.Text = TELLERASettings.RoomTitleSingular & " Description"
            rdoBuildingCode.Text = TELLERASettings.BuildingTitleSingular & " Code"
            rdoBuildingDescription.Text = TELLERASettings.BuildingTitleSingular & " Description"
            gbRoomsWithoutBookings.Text = TELLERASettings.RoomTitlePlural & " Without Bookings"
            chkHighlightRooms.Text = "Highlight " & TELLERASettings.RoomTitlePlural
            chkShowRoomCapacity.Text = "Show " & TELLERASettings.RoomTitleSingular & " Capacity"

            'Booking Start and End Time
            timStartTime.TimeFormat = TELLERAUser.FormatTime
            ' Only a whole hour is stored, so the picker shows that hour on the date
            ' GetTodayOffSet returns; a stored 8 shows as 8:00, whatever minutes were picked
            ' before saving.
            timStartTime.TimeSelected = GetTodayOffSet.AddHours(TELLERAUser.AcademicBookStartHour)

            'Show All Buildings in Building List.
            chkShowAllBuilding.Checked = TELLERAUser.AcademicBookViewAllBuildings

            'Show Building on Instructor Bookings
            chkInstructorShowBuilding.Checked = TELLERAUser.AcademicBookInstructorShowBuilding

            'Show Room on Instructor Bookings
            chkInstructorShowRoom.Checked = TELLERAUser.AcademicBookInstructorShowRoom

            'chkStartupAlwaysPrompt
            chkStartupAlwaysPrompt.Checked = TELLERAUser.AcademicBookStartupAlwaysPrompt

            ' Each check box takes its state directly from the matching TELLERAUser Boolean, and
            ' SaveOptions writes it back the same way.
            chkShowRoomCapacity.Checked = TELLERAUser.AcademicBookShowCapacity

            ' A stored value that matches none of these cases leaves every radio button in the
            ' group unchecked; SaveOptions then keeps the old display-text value, because its If
            ' chain writes nothing when no button is checked.
            Select Case TELLERAUser.AcademicBookDisplayText
                Case BookDisplayText.EventName
                    rdoEventName.Checked = True
                Case BookDisplayText.SetupType
                    rdoSetupType.Checked = True
                Case BookDisplayText.Group
                    rdoGroup.Checked = True
            End Select

            ' As with display text, an unmatched stored value checks neither radio button, and
            ' SaveOptions then leaves the colour basis unchanged.
            Select Case TELLERAUser.AcademicBookBookingColorsBasedOn
                Case BookBookingColorsBasedOn.Status
                    rdoStatus.Checked = True
                Case BookBookingColorsBasedOn.EventType
                    rdoEventType.Checked = True
            End Select

            'Room Display
            Select Case TELLERAUser.AcademicBookRoomDisplay
                ' If neither room radio button ends up checked, SaveOptions treats that as
                ' Description, because its room branch has an Else.
                Case RoomDisplay.Code
                    rdoRoomCode.Checked = True
                Case RoomDisplay.Description
                    rdoRoomDescription.Checked = True
            End Select

            'Building Display
            Select Case TELLERAUser.AcademicBookBuildingDisplay
                ' The building group behaves like the room group: with neither button checked,
                ' SaveOptions stores Description.
                Case BuildingDisplay.Code
                    rdoBuildingCode.Checked = True
                Case BuildingDisplay.Description
                    rdoBuildingDescription.Checked = True
            End Select

            'Rooms Without Bookings
            chkHighlightRooms.Checked = TELLERAUser.AcademicBookHighlightEmptyRooms
            ' The stored colour goes onto the label, which btnHighlightColor_Click and SaveOptions
            ' both read as the pending colour.
            lblHighlightColor.BackColor = TELLERAUser.AcademicBookHighlightEmptyRoomsColor

            'Tool Tip Display
            SetToolTipDisplay()

        Catch ex As Exception

            ' An exception partway through leaves the controls after the failing step unfilled,
            ' and the form still opens.
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Each list item's text is the key SaveOptions compares, so any change to a text here must be
    ''' matched in the If chains there, or that preference silently stops saving.
    ''' </summary>
    Private Sub SetToolTipDisplay()

        Try

            'Published
            lvwToolTipDisplayPublished.Items.Add("Date").Checked = TELLERAUser.AcademicBookTipShowDate
            ' Items named after configured titles change text with TELLERASettings, and
            ' SaveOptions compares against the same settings values so the keys still match.
            lvwToolTipDisplayPublished.Items.Add(TELLERASettings.BuildingTitleSingular).Checked = TELLERAUser.AcademicBookTipShowBuilding
            lvwToolTipDisplayPublished.Items.Add(TELLERASettings.RoomTitleSingular).Checked = TELLERAUser.AcademicBookTipShowRoom
            lvwToolTipDisplayPublished.Items.Add(TELLERASettings.GroupTitleSingular).Checked = TELLERAUser.AcademicBookTipShowGroup
            lvwToolTipDisplayPublished.Items.Add("Course Title").Checked = TELLERAUser.AcademicBookTipShowEventName
            lvwToolTipDisplayPublished.Items.Add("Reserved Time").Checked = TELLERAUser.AcademicBookTipShowReservedTime
            lvwToolTipDisplayPublished.Items.Add("Course Time").Checked = TELLERAUser.AcademicBookTipShowEventTime
            ' The text shown is "Enrollment", but the check mark is tied to the setup flag, and
            ' SaveOptions maps it back to that flag.
            lvwToolTipDisplayPublished.Items.Add("Enrollment").Checked = TELLERAUser.AcademicBookTipShowSetup
            lvwToolTipDisplayPublished.Items.Add("Status").Checked = TELLERAUser.AcademicBookTipShowStatus
            lvwToolTipDisplayPublished.Items.Add("Reservation ID").Checked = TELLERAUser.AcademicBookTipShowReservationID
            lvwToolTipDisplayPublished.Items.Add("Booking ID").Checked = TELLERAUser.AcademicBookTipShowBookingID
            lvwToolTipDisplayPublished.Items.Add("Instructor Name").Checked = TELLERAUser.AcademicBookTipShowContactName
            lvwToolTipDisplayPublished.Items.Add("Instructor Phone").Checked = TELLERAUser.AcademicBookTipShowContactPhone
            lvwToolTipDisplayPublished.Items.Add("Instructor Fax").Checked = TELLERAUser.AcademicBookTipShowContactFax
            lvwToolTipDisplayPublished.Items.Add("Instructor Email Address").Checked = TELLERAUser.AcademicBookTipShowContactEmailAddress
            lvwToolTipDisplayPublished.Items.Add(TELLERASettings.BillingReferenceTitleSingular).Checked = TELLERAUser.AcademicBookTipShowBillingReference
            lvwToolTipDisplayPublished.Items.Add("Service Orders Exist").Checked = TELLERAUser.AcademicBookTipShowServiceOrdersExist
            lvwToolTipDisplayPublished.Items.Add("Event Type").Checked = TELLERAUser.AcademicBookTipShowEventType
            lvwToolTipDisplayPublished.Items.Add(TELLERASettings.EventCoordinatorTitle).Checked = TELLERAUser.AcademicBookTipShowEventCoordinator
            lvwToolTipDisplayPublished.Items.Add(TELLERASettings.SalespersonTitle).Checked = TELLERAUser.AcademicBookTipShowSalesperson
            ' The Outlook item exists only when the Outlook licence key is present; without it
            ' SaveOptions never meets that text, so the stored Outlook flag stays as it was.
            If TELLERASettings.LicenseKeys.Contains(LicenseKey.Outlook) = True Then lvwToolTipDisplayPublished.Items.Add("Outlook Appointment").Checked = TELLERAUser.AcademicBookTipShowOutlookAppointment
            lvwToolTipDisplayPublished.Items.Add("First Booking").Checked = TELLERAUser.AcademicBookTipShowFirstBooking
            lvwToolTipDisplayPublished.Items.Add("Last Booking").Checked = TELLERAUser.AcademicBookTipShowLastBooking
            lvwToolTipDisplayPublished.Items.Add("Total No. Bookings").Checked = TELLERAUser.AcademicBookTipShowTotalBookings

            'Unpublished
            lvwToolTipDisplayUnpublished.Items.Add("Course Title").Checked = TELLERAUser.AcademicBookTipUnpublishedShowCourseTitle
            ' The unpublished list reuses texts such as "Date", "Course Title" and "Enrollment";
            ' SaveOptions keeps them apart by looping over each list separately.
            lvwToolTipDisplayUnpublished.Items.Add("Date").Checked = TELLERAUser.AcademicBookTipUnpublishedShowDate
            lvwToolTipDisplayUnpublished.Items.Add("Instructor").Checked = TELLERAUser.AcademicBookTipUnpublishedShowInstructor
            lvwToolTipDisplayUnpublished.Items.Add(TELLERASettings.BuildingTitleSingular).Checked = TELLERAUser.AcademicBookTipUnpublishedShowBuilding
            lvwToolTipDisplayUnpublished.Items.Add(TELLERASettings.RoomTitleSingular).Checked = TELLERAUser.AcademicBookTipUnpublishedShowRoom
            lvwToolTipDisplayUnpublished.Items.Add("Enrollment").Checked = TELLERAUser.AcademicBookTipUnpublishedShowSetup
            lvwToolTipDisplayUnpublished.Items.Add("Time").Checked = TELLERAUser.AcademicBookTipUnpublishedShowTime

        Catch ex As Exception

            ' A failure here leaves one or both tool-tip lists partly filled, and SaveOptions then
            ' updates only the items actually present.
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Saves every choice to TELLERAUser. The start hour is checked before anything is written, so a
    ''' rejected hour leaves all stored preferences unchanged and the dialog open.
    ''' </summary>
    Private Sub SaveOptions()

        ' Every failure, including the start-hour check, lands in the Catch, which skips the OK
        ' result and Close, so the form stays open.
        Try

            'Booking Start Time
            If timStartTime.TimeSelected = #12:00:00 AM# OrElse timStartTime.TimeSelected = #1/2/1900# Then _
                Throw New Exception("Start Hour is required.", TELLERAException)
            ' Only the hour component is kept, so a picked time of 9:45 saves as 9 and reloads as
            ' 9:00.
            TELLERAUser.AcademicBookStartHour = timStartTime.TimeSelected.Hour

            'Show All Buildings in Building List.
            TELLERAUser.AcademicBookViewAllBuildings = chkShowAllBuilding.Checked

            'Show Building on Instructor Bookings
            TELLERAUser.AcademicBookInstructorShowBuilding = chkInstructorShowBuilding.Checked

            'Show Room on Instructor Bookings
            TELLERAUser.AcademicBookInstructorShowRoom = chkInstructorShowRoom.Checked

            'chkStartupAlwaysPrompt
            TELLERAUser.AcademicBookStartupAlwaysPrompt = chkStartupAlwaysPrompt.Checked

            ' Check boxes map one-to-one onto TELLERAUser Booleans, the reverse of the assignments
            ' in FillForm.
            TELLERAUser.AcademicBookShowCapacity = chkShowRoomCapacity.Checked

            'Display what Text on Scheduler Bars
            If rdoEventName.Checked = True Then
                ' Checked radio buttons are tested in turn, and the first one checked wins; with
                ' none checked, the stored value is left untouched.
                TELLERAUser.AcademicBookDisplayText = BookDisplayText.EventName
            ElseIf rdoGroup.Checked = True Then
                TELLERAUser.AcademicBookDisplayText = BookDisplayText.Group
            ElseIf rdoSetupType.Checked = True Then
                TELLERAUser.AcademicBookDisplayText = BookDisplayText.SetupType
            End If

            'Published Booking
            If rdoStatus.Checked = True Then
                TELLERAUser.AcademicBookBookingColorsBasedOn = BookBookingColorsBasedOn.Status
            ElseIf rdoEventType.Checked = True Then
                TELLERAUser.AcademicBookBookingColorsBasedOn = BookBookingColorsBasedOn.EventType
            End If

            'Room Display
            If rdoRoomCode.Checked = True Then
                ' Unlike the groups above, the Else here makes Description the fallback whenever
                ' Code is not checked.
                TELLERAUser.AcademicBookRoomDisplay = RoomDisplay.Code
            Else
                TELLERAUser.AcademicBookRoomDisplay = RoomDisplay.Description
            End If

            'Building Display
            If rdoBuildingCode.Checked = True Then
                TELLERAUser.AcademicBookBuildingDisplay = BuildingDisplay.Code
            Else
                TELLERAUser.AcademicBookBuildingDisplay = BuildingDisplay.Description
            End If

            'Rooms Without Bookings
            TELLERAUser.AcademicBookHighlightEmptyRooms = chkHighlightRooms.Checked
            ' Saves whatever colour the label holds, which is the loaded colour unless
            ' btnHighlightColor_Click replaced it.
            TELLERAUser.AcademicBookHighlightEmptyRoomsColor = lblHighlightColor.BackColor

            'Tool Tip Display
            Dim lvwItem As ListViewItem
            Dim strText As String

            'Published
            For Each lvwItem In lvwToolTipDisplayPublished.Items

                ' Each item is identified by its visible text alone, not by its position, so the
                ' order of adds in SetToolTipDisplay does not matter here.
                strText = lvwItem.Text

                ' Branches are tried in order and the first match wins, so if a configured title
                ' equals one of the fixed texts, the earlier branch takes that item. Items
                ' matching no branch are skipped.
                If strText = "Date" Then
                    TELLERAUser.AcademicBookTipShowDate = lvwItem.Checked
                ElseIf strText = TELLERASettings.BuildingTitleSingular Then
                    TELLERAUser.AcademicBookTipShowBuilding = lvwItem.Checked
                ElseIf strText = TELLERASettings.RoomTitleSingular Then
                    TELLERAUser.AcademicBookTipShowRoom = lvwItem.Checked
                ElseIf strText = TELLERASettings.GroupTitleSingular Then
                    TELLERAUser.AcademicBookTipShowGroup = lvwItem.Checked
                ElseIf strText = "Course Title" Then
                    TELLERAUser.AcademicBookTipShowEventName = lvwItem.Checked
                ElseIf strText = "Reserved Time" Then
                    TELLERAUser.AcademicBookTipShowReservedTime = lvwItem.Checked
                ElseIf strText = "Course Time" Then
                    TELLERAUser.AcademicBookTipShowEventTime = lvwItem.Checked
                ElseIf strText = "Enrollment" Then
                    TELLERAUser.AcademicBookTipShowSetup = lvwItem.Checked
                ElseIf strText = "Status" Then
                    TELLERAUser.AcademicBookTipShowStatus = lvwItem.Checked
                ElseIf strText = "Reservation ID" Then
                    TELLERAUser.AcademicBookTipShowReservationID = lvwItem.Checked
                ElseIf strText = "Booking ID" Then
                    TELLERAUser.AcademicBookTipShowBookingID = lvwItem.Checked
                ElseIf strText = "Instructor Name" Then
                    TELLERAUser.AcademicBookTipShowContactName = lvwItem.Checked
                ElseIf strText = "Instructor Phone" Then
                    TELLERAUser.AcademicBookTipShowContactPhone = lvwItem.Checked
                ElseIf strText = "Instructor Fax" Then
                    TELLERAUser.AcademicBookTipShowContactFax = lvwItem.Checked
                ElseIf strText = "Instructor Email Address" Then
                    TELLERAUser.AcademicBookTipShowContactEmailAddress = lvwItem.Checked
                ElseIf strText = TELLERASettings.BillingReferenceTitleSingular Then
                    ' The billing reference, event coordinator and salesperson items are matched
                    ' through the same TELLERASettings titles used when they were added.
                    TELLERAUser.AcademicBookTipShowBillingReference = lvwItem.Checked
                ElseIf strText = "Service Orders Exist" Then
                    TELLERAUser.AcademicBookTipShowServiceOrdersExist = lvwItem.Checked
                ElseIf strText = "Event Type" Then
                    TELLERAUser.AcademicBookTipShowEventType = lvwItem.Checked
                ElseIf strText = TELLERASettings.EventCoordinatorTitle Then
                    TELLERAUser.AcademicBookTipShowEventCoordinator = lvwItem.Checked
                ElseIf strText = TELLERASettings.SalespersonTitle Then
                    TELLERAUser.AcademicBookTipShowSalesperson = lvwItem.Checked
                ElseIf strText = "Outlook Appointment" Then
                    ' This branch is reached only when the licence check in SetToolTipDisplay
                    ' added the Outlook item.
                    TELLERAUser.AcademicBookTipShowOutlookAppointment = lvwItem.Checked
                ElseIf strText = "First Booking" Then
                    TELLERAUser.AcademicBookTipShowFirstBooking = lvwItem.Checked
                ElseIf strText = "Last Booking" Then
                    TELLERAUser.AcademicBookTipShowLastBooking = lvwItem.Checked
                ElseIf strText = "Total No. Bookings" Then
                    TELLERAUser.AcademicBookTipShowTotalBookings = lvwItem.Checked
                End If

            Next

            'Unpublished
            For Each lvwItem In lvwToolTipDisplayUnpublished.Items

                strText = lvwItem.Text

                ' The unpublished list maps to its own set of flags, so the same "Date" text
                ' updates a different property here than in the published loop.
                If strText = "Date" Then
                    TELLERAUser.AcademicBookTipUnpublishedShowDate = lvwItem.Checked
                ElseIf strText = "Course Title" Then
                    TELLERAUser.AcademicBookTipUnpublishedShowCourseTitle = lvwItem.Checked
                ElseIf strText = "Instructor" Then
                    TELLERAUser.AcademicBookTipUnpublishedShowInstructor = lvwItem.Checked
                ElseIf strText = TELLERASettings.BuildingTitleSingular Then
                    TELLERAUser.AcademicBookTipUnpublishedShowBuilding = lvwItem.Checked
                ElseIf strText = TELLERASettings.RoomTitleSingular Then
                    TELLERAUser.AcademicBookTipUnpublishedShowRoom = lvwItem.Checked
                ElseIf strText = "Enrollment" Then
                    ' "Enrollment" in this list sets the unpublished setup flag, matching the item
                    ' added in SetToolTipDisplay.
                    TELLERAUser.AcademicBookTipUnpublishedShowSetup = lvwItem.Checked
                ElseIf strText = "Time" Then
                    TELLERAUser.AcademicBookTipUnpublishedShowTime = lvwItem.Checked
                End If

            Next

            ' Reached only after every write above has succeeded, so a caller using ShowDialog
            ' sees OK only when all preferences have been stored.
            DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()

        Catch ex As Exception

            ' Because the writes above run in sequence, a failure after the start-hour check has
            ' already updated the preferences set before the failing line and leaves the rest
            ' unchanged.
            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
