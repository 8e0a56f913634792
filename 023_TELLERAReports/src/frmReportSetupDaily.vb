' Builds a setup dialog for daily-style reports on top of ReportSetupForm and moves its values
' between controls and the ReportSetup object. The many write-only Enable properties follow one
' pattern. Each one enables or disables an option's controls and shows or hides that option's
' panel, then adds the controls to the base's disabled-control tracking or removes them from it.
' The Load handler runs only after callers have set these flags and ShowOptions. It renames labels
' from site settings, binds the combo boxes, removes tabs that do not apply and applies saved
' settings through SetFields. ValidateFields checks only the options whose panels are visible,
' then defers to the base checks. ViewResults opens a bookings setup form on the same ReportSetup.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Partial Public Class frmReportSetupDaily
    Inherits ReportSetupForm

    ''' <summary>
    ''' The setup object goes only to the base constructor; this class never stores it itself and
    ''' later reads it back through the inherited ReportSetup.
    ''' </summary>
    Public Sub New(ByVal objSetup As TELLERA.Common.BaseObjects.ReportSetup)
        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Properties "
    ''' <summary>
    ''' Nothing is cached, so the value is always whatever the checkbox currently shows.
    ''' </summary>
    Public Property StartHeaderOnNewPage() As Boolean
        Get
            StartHeaderOnNewPage = chkStartHeaderOnNewPage.Checked
        End Get
        Set(ByVal Value As Boolean)
            chkStartHeaderOnNewPage.Checked = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns 0 when CheckValueNumeric yields -9999. Otherwise it returns the text
    ''' box's text, which Visual Basic implicitly converts to Integer, so "5" gives 5. The setter
    ''' does the reverse implicit conversion, so 3 becomes "3".
    ''' </summary>
    Public Property HighlightDays() As Integer
        Get
            If TELLERA.Common.Globals.Functions.CheckValueNumeric(txtDays) = -9999 Then
                Return 0
            Else
                Return txtDays.Text
            End If
        End Get
        Set(ByVal Value As Integer)
            txtDays.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Every Enable property below follows this shape. True enables the control, shows its panel
    ''' and removes it from the disabled list; False does the opposite. Only the variations are
    ''' noted further down.
    ''' </summary>
    Public WriteOnly Property EnableNewPage() As Boolean
        Set(ByVal Value As Boolean)
            chkStartHeaderOnNewPage.Enabled = Value
            pnlStartHeaderOnNewPage.Visible = Value
            If Not Value Then
                AddDisabledControl(chkStartHeaderOnNewPage)
            Else
                RemoveDisabledControl(chkStartHeaderOnNewPage)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableDetail() As Boolean
        Set(ByVal Value As Boolean)
            chkShowDetail.Enabled = Value
            pnlShowDetail.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowDetail)
            Else
                RemoveDisabledControl(chkShowDetail)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableHighlight() As Boolean
        Set(ByVal Value As Boolean)
            txtDays.Enabled = Value
            lblDays.Enabled = Value
            pnlDays.Visible = Value
            If Not Value Then
                AddDisabledControl(txtDays)
                AddDisabledControl(lblDays)
            Else
                RemoveDisabledControl(txtDays)
                RemoveDisabledControl(lblDays)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableFooterMessage() As Boolean
        Set(ByVal Value As Boolean)
            lblFooterMessage.Enabled = Value
            cboFooterMessage.Enabled = Value
            pnlFooterMessage.Visible = Value
            If Not Value Then
                AddDisabledControl(lblFooterMessage)
                AddDisabledControl(cboFooterMessage)
            Else
                RemoveDisabledControl(lblFooterMessage)
                RemoveDisabledControl(cboFooterMessage)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableBuildingHoursValidation() As Boolean
        Set(ByVal Value As Boolean)
            lblBuildingHoursValidation.Enabled = Value
            cboBuildingHoursValidation.Enabled = Value
            pnlBuildingHoursValidation.Visible = Value
            If Not Value Then
                AddDisabledControl(lblBuildingHoursValidation)
                AddDisabledControl(cboBuildingHoursValidation)
            Else
                RemoveDisabledControl(lblBuildingHoursValidation)
                RemoveDisabledControl(cboBuildingHoursValidation)
            End If
        End Set
    End Property
    Public WriteOnly Property EnablePricing() As Boolean
        Set(ByVal Value As Boolean)
            chkShowPrice.Enabled = Value
            pnlShowPrice.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowPrice)
            Else
                RemoveDisabledControl(chkShowPrice)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableServiceOrderDetailsOnly() As Boolean
        Set(ByVal Value As Boolean)
            chkServiceOrderDetailsOnly.Enabled = Value
            pnlServiceOrderDetailsOnly.Visible = Value
            If Not Value Then
                AddDisabledControl(chkServiceOrderDetailsOnly)
            Else
                RemoveDisabledControl(chkServiceOrderDetailsOnly)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unlike most options, disabling this one also unchecks the box, so a hidden option cannot
    ''' stay switched on.
    ''' </summary>
    Public WriteOnly Property EnableExcludeCrossingMidnight() As Boolean
        Set(ByVal Value As Boolean)
            chkExcludeCrossingMidnight.Enabled = Value
            pnlExcludeCrossingMidnight.Visible = Value
            If Not Value Then
                chkExcludeCrossingMidnight.Checked = False
                AddDisabledControl(chkExcludeCrossingMidnight)
            Else
                RemoveDisabledControl(chkExcludeCrossingMidnight)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableVIPEventsOnly() As Boolean
        Set(ByVal Value As Boolean)
            chkVIPEvent.Enabled = Value
            pnlVIPEvent.Visible = Value
            If Not Value Then
                AddDisabledControl(chkVIPEvent)
            Else
                RemoveDisabledControl(chkVIPEvent)
            End If
        End Set
    End Property
    Public WriteOnly Property EnablePrintBlankRoomCards() As Boolean
        Set(ByVal Value As Boolean)
            chkPrintBlankRoomCards.Enabled = Value
            pnlPrintBlankRoomCards.Visible = Value
            If Not Value Then
                AddDisabledControl(chkPrintBlankRoomCards)
            Else
                RemoveDisabledControl(chkPrintBlankRoomCards)
            End If
        End Set
    End Property
    Public WriteOnly Property EnablePrintComboRoomComponents() As Boolean
        Set(ByVal Value As Boolean)
            chkPrintComboRoomComponents.Enabled = Value
            pnlPrintComboRoomComponents.Visible = Value
            If Not Value Then
                AddDisabledControl(chkPrintComboRoomComponents)
            Else
                RemoveDisabledControl(chkPrintComboRoomComponents)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableSuppressEndTime() As Boolean
        Set(ByVal Value As Boolean)
            chkSuppressEndTime.Enabled = Value
            pnlSuppressEndTime.Visible = Value
            If Not Value Then
                AddDisabledControl(chkSuppressEndTime)
            Else
                RemoveDisabledControl(chkSuppressEndTime)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableRoomCardsMulipleEvents() As Boolean
        Set(ByVal Value As Boolean)
            chkRoomCardsMultipleEvents.Enabled = Value
            pnlRoomCardsMultipleEvents.Visible = Value
            If Not Value Then
                AddDisabledControl(chkRoomCardsMultipleEvents)
            Else
                RemoveDisabledControl(chkRoomCardsMultipleEvents)
            End If
        End Set
    End Property
    ''' <summary>
    ''' As with crossing-midnight, disabling clears the check so a hidden option is not applied.
    ''' </summary>
    Public WriteOnly Property EnableKeepTogether() As Boolean
        Set(ByVal Value As Boolean)
            chkKeepTogether.Enabled = Value
            pnlKeepTogether.Visible = Value
            If Not Value Then
                AddDisabledControl(chkKeepTogether)
                chkKeepTogether.Checked = False
            Else
                RemoveDisabledControl(chkKeepTogether)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableOverbookedResourcesOnly() As Boolean
        Set(ByVal Value As Boolean)
            chkOverbookedOnly.Enabled = Value
            pnlOverbookedOnly.Visible = Value
            If Not Value Then
                AddDisabledControl(chkOverbookedOnly)
            Else
                RemoveDisabledControl(chkOverbookedOnly)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableHolidays() As Boolean
        Set(ByVal Value As Boolean)
            chkShowHolidays.Enabled = Value
            pnlShowHolidays.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowHolidays)
            Else
                RemoveDisabledControl(chkShowHolidays)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableBuildingHours() As Boolean
        Set(ByVal Value As Boolean)
            chkShowBuildingHours.Enabled = Value
            pnlShowBuildingHours.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowBuildingHours)
            Else
                RemoveDisabledControl(chkShowBuildingHours)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableEventAreas() As Boolean
        Set(ByVal Value As Boolean)
            chkShowEventAreas.Enabled = Value
            pnlShowEventAreas.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowEventAreas)
            Else
                RemoveDisabledControl(chkShowEventAreas)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Only the panel's visibility changes here. The logo control is neither enabled nor disabled
    ''' and is never registered with AddDisabledControl.
    ''' </summary>
    Public WriteOnly Property EnablePrintLogo() As Boolean
        Set(ByVal Value As Boolean)
            pnlPrintLogo.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' Like EnablePrintLogo, this only shows or hides the panel and does not touch the
    ''' disabled-control list.
    ''' </summary>
    Public WriteOnly Property EnablePrintRoomCardsByBookSequence() As Boolean
        Set(ByVal Value As Boolean)
            pnlPrintRoomCardsByBookSequence.Visible = Value
        End Set
    End Property
    Public WriteOnly Property EnableShowItemNotes() As Boolean
        Set(ByVal Value As Boolean)
            chkShowItemNotes.Enabled = Value
            pnlShowItemNotes.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowItemNotes)
            Else
                RemoveDisabledControl(chkShowItemNotes)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableShowItemSpecialInstructions() As Boolean
        Set(ByVal Value As Boolean)
            chkShowItemSpecialInstructions.Enabled = Value
            pnlShowItemSpecialInstructions.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowItemSpecialInstructions)
            Else
                RemoveDisabledControl(chkShowItemSpecialInstructions)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableShowItemSelections() As Boolean
        Set(ByVal Value As Boolean)
            chkShowItemSelections.Enabled = Value
            pnlShowItemSelections.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowItemSelections)
            Else
                RemoveDisabledControl(chkShowItemSelections)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            chkShowUDFs.Enabled = Value
            pnlShowUDFs.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowUDFs)
            Else
                RemoveDisabledControl(chkShowUDFs)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The day counter is enabled only when the checkbox is both checked and enabled. The
    ''' checkbox's Enabled was just set to Value, so with Value True and the box unchecked the
    ''' counter stays disabled until CheckedChanged turns it on.
    ''' </summary>
    Public WriteOnly Property EnableShowBookingChangesOnly() As Boolean
        Set(ByVal Value As Boolean)
            chkShowBookingChangesOnly.Enabled = Value
            lblWithinDays.Enabled = Value
            numBookingChangeDays.Enabled = chkShowBookingChangesOnly.Checked AndAlso chkShowBookingChangesOnly.Enabled
            pnlShowBookingChangesOnly.Visible = Value
            If Not Value Then
                AddDisabledControl(chkShowBookingChangesOnly)
                AddDisabledControl(lblWithinDays)
                AddDisabledControl(numBookingChangeDays)
            Else
                RemoveDisabledControl(chkShowBookingChangesOnly)
                RemoveDisabledControl(lblWithinDays)
                RemoveDisabledControl(numBookingChangeDays)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The host location combo follows the same rule as the booking-change counter: it is usable
    ''' only while the video conference box is checked and enabled.
    ''' </summary>
    Public WriteOnly Property EnableShowVideoConference() As Boolean
        Set(ByVal Value As Boolean)
            chkVideoConference.Enabled = Value
            lblHostLocation.Enabled = Value
            cboVideoConferenceHostLocation.Enabled = chkVideoConference.Checked AndAlso chkVideoConference.Enabled
            pnlShowVideoConference.Visible = Value
            If Not Value Then
                AddDisabledControl(chkVideoConference)
                AddDisabledControl(lblHostLocation)
                AddDisabledControl(cboVideoConferenceHostLocation)
            Else
                RemoveDisabledControl(chkVideoConference)
                RemoveDisabledControl(lblHostLocation)
                RemoveDisabledControl(cboVideoConferenceHostLocation)
            End If
        End Set
    End Property
    Public WriteOnly Property EnableUseCalendarStyles() As Boolean
        Set(ByVal Value As Boolean)
            chkUseCalendarStyles.Enabled = Value
            pnlUseCalendarStyles.Visible = Value
            If Not Value Then
                AddDisabledControl(chkUseCalendarStyles)
            Else
                RemoveDisabledControl(chkUseCalendarStyles)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The flag is read only in the Load handler. Setting it after the form has loaded does not add
    ''' or remove the Options tab.
    ''' </summary>
    Public WriteOnly Property ShowOptions() As Boolean
        Set(ByVal Value As Boolean)
            blnShowOptions = Value
        End Set
    End Property
    Public WriteOnly Property ShowView() As Boolean
        Set(ByVal Value As Boolean)
            btnView.Visible = Value
        End Set
    End Property
#End Region
#Region " Event Handlers "
    ''' <summary>
    ''' Field values depend on data sources and tab layout, so those are prepared first and saved
    ''' settings are applied only afterwards with SetFields.
    ''' </summary>
    Private Sub frmReportSetupDaily_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Captions are built from the configured singular titles. If BuildingTitleSingular
            ' were "Building", this text would read "Show Building Hours:".
            chkShowBuildingHours.Text = "Show " & TELLERASettings.BuildingTitleSingular & " Hours:"
            chkPrintBlankRoomCards.Text = "Print Blank " & TELLERASettings.RoomTitleSingular & " Cards:"
            chkSortRoomCardsByBookSequence.Text = "Sort " & TELLERASettings.RoomTitleSingular & " Cards By Book Sequence:"
            lblBuildingHoursValidation.Text = "Validation of " & TELLERASettings.BuildingTitleSingular & " Hours:"
            chkRoomCardsMultipleEvents.Text = "Display Multiple Bookings On " & TELLERASettings.RoomTitleSingular & " Cards (Custom Formats):"

            ' These data sources are bound before SetFields runs, so the combos already hold their
            ' items when saved selections are applied.
            cboFooterMessage.DataSource = TELLERA.Common.List.Messages(True)
            ' The building list for video conference end points is requested for the current
            ' user's ID.
            cboVideoConferenceHostLocation.DataSource = TELLERA.Common.List.Buildings(False, False, Variables.TELLERAUser.ID)
            cboBuildingHoursValidation.DataSource = TELLERA.Common.LocalList.BuildingHoursValidations()

            If Not blnShowOptions Then
                ' The Contains check prevents an error if the tab has already been removed.
                If tabReportSetup.TabPages.Contains(tabOptions) Then
                    tabReportSetup.TabPages.Remove(tabOptions)
                End If
            End If

            ' The ByReservation format is preselected only for a SetupWorksheet with a nonzero
            ' ReservationID. This happens before SetFields.
            If TypeOf ReportSetup Is SetupWorksheet AndAlso DirectCast(Me.ReportSetup, SetupWorksheet).ReservationID <> 0 Then
                cboFormat.SelectedValue = SetupWorksheet.SetupWorksheetFormat.ByReservation
            End If

            SetFields(Me, ReportSetup.Settings)

            ' QR-code room cards drop the date range tab entirely. Every other report type opens
            ' on that tab with the start date focused.
            If TypeOf ReportSetup Is RoomCardQRCode Then
                tabReportSetup.TabPages.Remove(tabDateRange)
            Else
                tabReportSetup.SelectedTab = tabDateRange
                calDateStart.Focus()
            End If
        Catch ex As Exception
            ' Any failure during load is passed to ErrorHandler, so the form still opens with
            ' whatever setup had been completed.
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' All work happens in ViewResults.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        ViewResults()
    End Sub
    Private Sub chkShowBookingChangesOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowBookingChangesOnly.CheckedChanged
        Try
            ' Unchecking the box also resets the day count to 0, so a stale value is not kept
            ' while the counter is disabled.
            numBookingChangeDays.Enabled = chkShowBookingChangesOnly.Checked AndAlso chkShowBookingChangesOnly.Enabled
            If chkShowBookingChangesOnly.Checked = False Then numBookingChangeDays.Value = 0
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub chkVideoConference_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVideoConference.CheckedChanged
        Try
            ' When checked, the combo takes the checkbox's Enabled state, so it stays disabled if
            ' EnableShowVideoConference turned the option off.
            If chkVideoConference.Checked Then
                cboVideoConferenceHostLocation.Enabled = chkVideoConference.Enabled
            Else
                ' Unchecking clears the selection and disables the combo. ValidateFields skips a
                ' disabled combo, so no end point is then required.
                cboVideoConferenceHostLocation.SelectNothing()
                cboVideoConferenceHostLocation.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
#Region " New Methods "
    ''' <summary>
    ''' The base selection runs first; afterwards the Categories tab is removed for ResourceSchedule
    ''' reports and focus returns to the start date.
    ''' </summary>
    Protected Overrides Sub SelectAllFilters()
        Try
            MyBase.SelectAllFilters()
            If TypeOf Me.ReportSetup Is ResourceSchedule AndAlso tabReportSetup.TabPages.Contains(tabCategories) Then
                tabReportSetup.TabPages.Remove(tabCategories)
            End If
            tabReportSetup.SelectedTab = tabDateRange
            calDateStart.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each option is checked only when its panel is visible, so hidden options never cause errors.
    ''' All messages are collected in objError before ValidateBaseFields adds the base checks. The
    ''' function returns True only when no errors exist. When errors are shown, or an exception is
    ''' handled, it falls through and returns the Boolean default, False. SelectField runs in
    ''' Finally in every case.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As TELLERA.Common.Globals.ErrorList) As Boolean
        Try

            ' EMSIDNothing from CheckValueSelected means no item has been chosen in the combo.
            If pnlFooterMessage.Visible AndAlso cboFooterMessage.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Footer Message is required.")
                SetSelectedField(tabOptions, cboFooterMessage)
            End If

            ' The end point is required only when the combo is enabled, which means the video
            ' conference box is checked and the option is enabled.
            If pnlShowVideoConference.Visible AndAlso cboVideoConferenceHostLocation.Enabled AndAlso cboVideoConferenceHostLocation.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("End Point is required.")
                SetSelectedField(tabOptions, cboVideoConferenceHostLocation)
            End If

            If pnlBuildingHoursValidation.Visible AndAlso cboBuildingHoursValidation.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Validation of " & TELLERASettings.BuildingTitleSingular & " Hours is required.")
                SetSelectedField(tabOptions, cboBuildingHoursValidation)
            End If

            ' Base validation runs after the local checks, so its messages are appended to the
            ' same list and shown together.
            ValidateBaseFields(objError)
            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try


    End Function
#End Region
#Region " Private Methods "
    ''' <summary>
    ''' The flag is set before SetReport and is cleared here only if an exception occurs. The
    ''' bookings form receives the same ReportSetup instance and shares this form's MDI parent.
    ''' </summary>
    Private Sub ViewResults()
        Try
            blnViewBookings = True
            If Not SetReport() Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim objSetupForm As New frmReportSetupBookings(ReportSetup)
            objSetupForm.MdiParent = Me.MdiParent
            objSetupForm.Show()
            ' If the user's CloseReportSetupForm preference is set, this form closes once the
            ' bookings form opens. Otherwise the setup's constraints are refreshed and the list
            ' boxes reloaded, but only when the setup is new or not memorized.
            If Variables.TELLERAUser.CloseReportSetupForm Then
                Me.Close()
            ElseIf Not ReportSetup.Memorized OrElse ReportSetup.IsNew Then
                ReportSetup.GetConstraints()
                SetListBoxes()
            End If
        Catch ex As Exception
            blnViewBookings = False
            ErrorHandler(ex)
        Finally
            ' The wait cursor is always restored, including after an exception or an early exit.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The default of True keeps the Options tab unless ShowOptions is set to False before Load.
    ''' </summary>
    Private blnShowOptions As Boolean = True
    Private blnViewBookings As Boolean
    ''' <summary>
    ''' This exposes the flag that ViewResults sets, and callers can also set it directly.
    ''' </summary>
    Public Property ViewBookings As Boolean
        Get
            Return blnViewBookings
        End Get
        Set(value As Boolean)
            blnViewBookings = value
        End Set
    End Property
End Class
