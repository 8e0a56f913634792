' Calendar browse form built on frmBrowse. The base class fills dgvResults with a DataView of
' bookings or resource usage. This form writes per-day counts onto the 42-day calCalendar grid and
' copies the rows of the selected days into gvCalendarData. Month and year combos, in a standard
' set and a quick-filter set, drive calCalendar.SetCalendar, which sets the four date pickers
' before SetFilterSimple runs. ResultsUpdated and the calendar's MonthChanged and Updated events
' call SetCalendar and SetResults, and three flags (blnSkipCalendarUpdate, blnClearingDates,
' blnSettingCalendar) stop these handlers from re-entering each other while the code itself
' changes the calendar. The same form works as a resource calendar, fixed to ResourceByDay, when
' ResourceCalendar is set before Load.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects.Functions
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.List
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports TELLERA.Reports
Imports TELLERA.Common.LicenseEnums

Public Class frmBrowseCalendar
    Inherits frmBrowse

    ''' <summary>
    ''' Zero-based column positions in the calendar result sets, laid out as frmBrowse lays out the
    ''' booking (AllBooking) and resource (AllServiceOrderRemote) results: the date first, the four
    ''' times next, the quantity used at 12; the month and year views hold start and end dates.
    ''' </summary>
    Private Enum ReservationField
        EventStart = 0
        ''' <summary>
        ''' EventEnd and TimeEventStart share index 1. In the month and year views column 1 holds
        ''' the end date; in the day-based views it holds the start time. SetResults adds only the
        ''' members that match the current browse type, so the two uses never meet in one grid.
        ''' </summary>
        EventEnd = 1
        TimeEventStart = 1
        TimeEventEnd = 2
        TimeSetupStart = 3
        TimeTeardownEnd = 4
        ''' <summary>
        ''' SetResults formats this column as a decimal only for ResourceByDay, where it is the last
        ''' of the 13 visible columns (indexes 0 to 12).
        ''' </summary>
        QuantityUsed = 12
    End Enum

    ''' <summary>How many leading columns each calendar result shows (the rest hold keys).</summary>
    Private Enum ReservationColumns
        EventsByEvent = 12
        ''' <summary>
        ''' BookingsByDate shows this one extra column only when the CheckInCheckOut license key is
        ''' present; otherwise it shows EventsByEvent's 12.
        ''' </summary>
        EventsByEventWithStatus = 13
        EventsByResource = 12
        ResourceByDay = 13
    End Enum

    ''' <summary>
    ''' Visible column counts for the resource month and year views. SetResults gives ResourceByYear
    ''' the ResourceByMonth count and ResourceByMonth the ResourceByDay count; both are 4.
    ''' </summary>
    Private Enum MonthCalendarColumns
        ResourceByDay = 4
        ResourceByMonth = 4
    End Enum

    ''' <summary>
    ''' Win32 SendMessage. Here it is called only with WM_SETREDRAW on the results tab handle, to
    ''' pause and resume painting inside SetCalendar.
    ''' </summary>
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As System.IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

    ''' <summary>
    ''' Set while the form itself moves the calendar to a new month, so calCalendar_MonthChanged
    ''' neither clears the selected days nor rebuilds. Each method that sets it puts it back to
    ''' False after its changes.
    ''' </summary>
    Private blnSkipCalendarUpdate As Boolean
    ''' <summary>
    ''' True only around ClearAllDates in calCalendar_MonthChanged, so any Updated event raised
    ''' during the clear skips SetResults.
    ''' </summary>
    Private blnClearingDates As Boolean
    ''' <summary>
    ''' Re-entry guard for SetCalendar. A nested call made while one is running, for example through
    ''' Application.DoEvents, does nothing.
    ''' </summary>
    Private blnSettingCalendar As Boolean

    Private blnResourceCalendar As Boolean

    ''' <summary>
    ''' Month and year that SetCalendar last built the calendar for. SetCalendarDates sets both to
    ''' 0, which makes the next SetCalendar take the month and year from the active combos and
    ''' reset.
    ''' </summary>
    Private intMonth, intYear As Integer

    ''' <summary>
    ''' Set when the user moves or resizes a column in gvCalendarData. While it is True, the layout
    ''' is saved under intPreviousBrowseType before the grid is rebuilt or the form closes.
    ''' </summary>
    Private blnSaveGridView As Boolean

    ''' <summary>
    ''' Browse type whose layout currently fills gvCalendarData. It stays 0 until SetResults first
    ''' builds the grid, and 0 means there is no layout to save.
    ''' </summary>
    Private intPreviousBrowseType As BrowseType

    Public Sub New()
        InitializeComponent()
        ' Turns on the inherited Calendar flag before Load runs.
        Calendar = True
    End Sub

    ''' <summary>
    ''' Chooses the resource layout. Load reads this value once, so it must be set before the form
    ''' is shown.
    ''' </summary>
    Public Property ResourceCalendar() As Boolean
        Get
            Return blnResourceCalendar
        End Get
        Set(ByVal Value As Boolean)
            blnResourceCalendar = Value
        End Set
    End Property

#Region " Event Handlers "

#Region " Calendar "

#Region " Grid View Events "

    Private Sub dgvResultsCalendar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvResultsCalendar.DoubleClick

        ' Double-click goes through the OpenItem override, which opens the focused row of
        ' gvCalendarData.
        OpenItem()

    End Sub

    ''' <summary>
    ''' Saves the grid layout only if one has been built and the user changed it since. Then it
    ''' stores the day-count color on the user settings so the next form opens with it.
    ''' </summary>
    Private Sub frmBrowseCalendar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            'save the filters
            If intPreviousBrowseType <> CType(0, BrowseType) Then
                If blnSaveGridView Then
                    TELLERA.Common.Controls.Variables.TELLERAGridSettings.Save(Me, gvCalendarData, String.Empty, intPreviousBrowseType, 0)
                End If
            End If

            'change the text color
            Globals.Variables.TELLERAUser.CalendarDayCountColor = calCalendar.CalendarDayTextLabelColor

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

#End Region

#Region " Resource Methods "

    ''' <summary>
    ''' Attached in SetResults to both ColumnPositionChanged and ColumnWidthChanged. It is detached
    ''' while the grid is rebuilt, so columns placed by code do not mark the layout as changed.
    ''' </summary>
    Private Sub gvCalendarData_ColumnPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        blnSaveGridView = True

    End Sub

    Private Sub gvCalendarData_CustomDrawFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs) Handles gvCalendarData.CustomDrawFooterCell

        Try
            ' Left-aligns footer cells that show a count, such as the '{0} Records' summary
            ' SetResults puts on column 0.
            If e.Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count Then
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#End Region

#End Region

#Region " Methods "

#Region " Controls "

    ''' <summary>
    ''' Raised by frmBrowse after results change. With blnResetMonth the standard combos are applied
    ''' again and intMonth and intYear are zeroed first. SetCalendar(True) then writes the day
    ''' counts and fetches again if the visible range moved.
    ''' </summary>
    Private Sub frmBrowseCalendar_ResultsUpdated(blnResetMonth As Boolean) Handles Me.ResultsUpdated
        If blnResetMonth Then SetCalendarDates()
        SetCalendar(True)
    End Sub

    ''' <summary>
    ''' Runs when the calendar moves to another month. Moves made by code set blnSkipCalendarUpdate
    ''' and are ignored here. Otherwise the selected days are cleared and SetCalendar(True) writes
    ''' the counts for the new month, fetching data if the range changed.
    ''' </summary>
    Private Sub calCalendar_MonthChanged()
        Try

            If Not blnSkipCalendarUpdate Then

                blnClearingDates = True
                calCalendar.ClearAllDates()
                blnClearingDates = False

                SetCalendar(True)

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the selected days change and rebuilds the grid for the new selection, except
    ''' during the clear in calCalendar_MonthChanged.
    ''' </summary>
    Private Sub calCalendar_Updated()
        Try

            If Not blnClearingDates Then
                SetResults()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Events "

    ''' <summary>
    ''' Fills the month and year combos of both filter sets, points the calendar at today's month
    ''' and chooses the booking or resource layout. The calendar's Updated and MonthChanged handlers
    ''' are attached at the very end, so none of this setup, auto Get Data included, triggers
    ''' SetResults or SetCalendar through them.
    ''' </summary>
    Private Sub frmBrowseCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Cursor.Current = Cursors.WaitCursor

            ' The base results grid is never shown here; the calendar and gvCalendarData display
            ' its data instead.
            dgvResults.Visible = False

            Me.btnGetData.Text = "&Get Data"

            'set text color
            calCalendar.CalendarDayTextLabelColor = Variables.TELLERAUser.CalendarDayCountColor

            Dim intDate, intCurrentYear As Integer
            intCurrentYear = GetTodayOffSet.Year
            Me.splCalendar.SplitPosition = Variables.TELLERAUser.CalendarSplitterPositionH

            'fill year combo
            For intDate = -3 To 6
                Me.cboYear.Items.Add(intCurrentYear + intDate)
                Me.cboYearQuick.Items.Add(intCurrentYear + intDate)
            Next intDate

            Me.cboYear.SelectedItem = Year(GetTodayOffSet)
            Me.cboYearQuick.SelectedItem = Year(GetTodayOffSet)
            Me.cboMonth.DataSource = Months()
            Me.cboMonth.DisplayMember = "Description"
            Me.cboMonth.ValueMember = "ID"
            Me.cboMonth.SelectedValue = Month(GetTodayOffSet)

            Me.cboMonthQuick.DataSource = Months()
            Me.cboMonthQuick.DisplayMember = "Description"
            Me.cboMonthQuick.ValueMember = "ID"
            Me.cboMonthQuick.SelectedValue = Month(GetTodayOffSet)

            ' Starts at -1, which cboResourceBookingStatus_SelectionChangeCommitted treats the
            ' same as no selection.
            Me.cboResourceBookingStatus.DataSource = Statuses(False, True, False, True, True, True, True, -9999, 0, True)
            Me.cboResourceBookingStatus.DisplayMember = "Description"
            Me.cboResourceBookingStatus.ValueMember = "ID"
            Me.cboResourceBookingStatus.SelectedValue = -1

            'set the default calendar month / year
            Me.calCalendar.SetCalendar(Me.cboMonth.SelectedValue, Me.cboYear.SelectedItem)

            'make sure filter dates are updated
            Me.calDateStart.DateSelected = Me.calCalendar.StartDate
            Me.calDateEnd.DateSelected = Me.calCalendar.EndDate
            Me.calDateStartQuick.DateSelected = Me.calCalendar.StartDate
            Me.calDateEndQuick.DateSelected = Me.calCalendar.EndDate

            'set default to heirarchal navigation or regular navigation
            Me.calCalendar.NavigationWait = True

            'set the calendar for browse type
            Me.mcbBrowse.DataSource = BrowseTypes(blnResourceCalendar)
            Me.mcbBrowse.DisplayMember = "Description"
            Me.mcbBrowse.ValueMember = "ID"

            ' Resource mode fixes the browse type to ResourceByDay, hides the chooser, forces
            ' quick filter mode, loads the category combos and keeps Get Data and Refresh disabled
            ' until a resource is chosen.
            If Me.blnResourceCalendar Then

                Me.Text = "Resource Calendar"

                'set help key
                Me.hlpHelpProvider.SetHelpKeyword(Me, String.Empty)

                Me.mcbBrowse.SelectedValue = BrowseType.ResourceByDay

                'set the category to resource, hide the dropdown and label
                Me.mcbBrowse.Visible = False
                Me.lblBrowseFor.Visible = False
                ' Moves the results menu into the space left by the hidden label.
                Me.pnlResultsMenu.Left = Me.lblBrowseFor.Left

                'set the filter mode to quick filter
                Me.intCurrentFilterMode = BrowseFilterMode.QuickMode

                Me.cboCategoryAdvanced.DataSource = Categories(0, True, True, True, False, False, False, False, False, False)
                Me.cboCategoryAdvanced.DisplayMember = "Description"
                Me.cboCategoryAdvanced.ValueMember = "ID"

                Me.cboCategoryQuick.DataSource = Categories(0, True, True, True, False, False, False, False, False, False)
                Me.cboCategoryQuick.DisplayMember = "Description"
                Me.cboCategoryQuick.ValueMember = "ID"

                'hide group filter
                Me.lblGroup.Visible = False
                Me.cboGroup.Visible = False
                Me.txtGroup.Visible = False
                Me.btnGroupSearch.Visible = False

                'hide the reservation filter pane
                Me.pnlReservationQuickFilter.Visible = False

                'show resource panels
                Me.pnlResource.Visible = True
                Me.pnlResourceQuick.Visible = True

                Me.btnGetData.Enabled = False
                Me.mnuRefresh.Enabled = False

                ' Called after intCurrentFilterMode is set, so the calendar follows the quick
                ' combos and the buttons follow whether a quick resource is chosen.
                SetFilterMode()

            Else

                ' Bookings mode starts on BookingsByDate with the bookings print menu, the same
                ' menu mcbBrowse_Updated picks for that type.
                Me.mcbBrowse.SelectedValue = BrowseType.BookingsByDate
                Me.mnuPrint.ContextMenu = Me.ctxPrintBookings

            End If

            ' With a single browse type there is nothing to choose, so the chooser is hidden just
            ' as in resource mode.
            If Me.mcbBrowse.DataSource.Count = 1 Then
                Me.mcbBrowse.Visible = False
                Me.lblBrowseFor.Visible = False
                Me.pnlResultsMenu.Left = Me.lblBrowseFor.Left
            End If

            'reset menus
            Me.mnu100.Checked = False
            Me.mnu250.Checked = False
            Me.mnu500.Checked = False
            Me.mnu1000.Checked = False
            Me.mnuUnlimited.Checked = True
            Me.mnuNumber.Enabled = False

            'set the reset button locations
            Me.pnlQuickReset.Left = Me.cboMonthQuick.Left + Me.cboMonthQuick.Width + 4

            If Me.blnResourceCalendar Then
                Me.pnlFilterReset.Left = Me.pnlResource.Left + Me.pnlResource.Width + 4
                ' SetTimes applies the same position and size again.
                Me.MinimumSize = New Size(808, 495)
                Me.Invalidate()
            Else
                Me.pnlFilterReset.Left = Me.cboMonth.Left + Me.cboMonth.Width + 4
            End If

            Me.SetFilterSimple()

            ' In bookings mode a True CalendarAutoGetData runs GetDataClick at once. In resource
            ' mode the menu item is hidden and the setting is ignored.
            Me.mnuCalendarAutoGetData.Checked = CType(Variables.TELLERAUser.CalendarAutoGetData, Boolean)
            Me.mnuCalendarAutoGetData.Visible = Not Me.blnResourceCalendar

            'automatically run browser
            If CType(Variables.TELLERAUser.CalendarAutoGetData, Boolean) AndAlso Not Me.blnResourceCalendar Then Me.GetDataClick()

            AddHandler calCalendar.Updated, AddressOf calCalendar_Updated
            AddHandler calCalendar.MonthChanged, AddressOf calCalendar_MonthChanged


        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            'make sure cursor is reset
            Cursor.Current = Cursors.Default

        End Try
    End Sub

    Private Sub cboMonth_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboYear.SelectedValueValidated, cboMonth.SelectedValueValidated, cboMonth.SelectionChangeCommitted, cboYear.SelectionChangeCommitted

        ' Month or year change in the standard filter: applies the combos to the calendar and
        ' filter dates and zeroes intMonth and intYear. No data is fetched here.
        Me.SetCalendarDates()

    End Sub

    ''' <summary>
    ''' Quick-filter version of SetCalendarDates. It falls back to today's month or year when
    ''' nothing is chosen and moves the calendar with blnSkipCalendarUpdate set, so MonthChanged
    ''' does not rebuild. It syncs both pairs of date pickers but, unlike SetCalendarDates, leaves
    ''' intMonth and intYear unchanged.
    ''' </summary>
    Private Sub cboMonthQuick_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboMonthQuick.SelectedValueValidated, cboYearQuick.SelectedValueValidated, cboMonthQuick.SelectionChangeCommitted, cboYearQuick.SelectionChangeCommitted

        Try

            'set the date
            If Me.cboMonthQuick.CheckValueSelected = Constants.EMSIDNothing Then
                Me.cboMonthQuick.SelectedValue = GetTodayOffSet.Month
            End If

            If Me.cboYearQuick.CheckValueSelected = Constants.EMSIDNothing Then
                Me.cboYearQuick.SelectedItem = GetTodayOffSet.Year
            End If

            Me.blnSkipCalendarUpdate = True

            'set the default calendar month / year
            calCalendar.SetCalendar(Me.cboMonthQuick.SelectedValue, Me.cboYearQuick.SelectedItem)

            'make sure filter dates are updated
            Me.calDateStart.DateSelected = Me.calCalendar.StartDate
            Me.calDateEnd.DateSelected = Me.calCalendar.EndDate

            'make sure filter dates are updated
            Me.calDateStartQuick.DateSelected = Me.calCalendar.StartDate
            Me.calDateEndQuick.DateSelected = Me.calCalendar.EndDate

            Me.SetFilterSimple()

            Me.blnSkipCalendarUpdate = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Stores only the splitter position; frmBrowseCalendar_FormClosing handles the grid layout and
    ''' the day-count color.
    ''' </summary>
    Private Sub frmBrowseCalendar_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            'save the splitter position
            Variables.TELLERAUser.CalendarSplitterPositionH = Me.splCalendar.SplitPosition

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resets every filter to today's month with no days selected. blnSkipCalendarUpdate stops
    ''' MonthChanged from rebuilding while the combos and the calendar move. In resource mode the
    ''' status, category and resource choices are cleared and Get Data is disabled, because no
    ''' resource is chosen any more.
    ''' </summary>
    Protected Overrides Sub btnFilterReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickFilterReset.Click, btnFilterReset.Click, btnRemoveAll.Click

        Try
            Me.blnSkipCalendarUpdate = True

            Me.calCalendar.ClearAllDates(True)
            Me.cboMonth.SelectedValue = GetTodayOffSet.Month
            Me.cboYear.SelectedItem = GetTodayOffSet.Year
            Me.cboMonthQuick.SelectedValue = GetTodayOffSet.Month
            Me.cboYearQuick.SelectedItem = GetTodayOffSet.Year

            'set the default calendar month / year
            calCalendar.SetCalendar(Me.cboMonth.SelectedValue, Me.cboYear.SelectedItem)

            'make sure filter dates are updated
            Me.calDateStart.DateSelected = Me.calCalendar.StartDate
            Me.calDateEnd.DateSelected = Me.calCalendar.EndDate

            'make sure filter dates are updated
            Me.calDateStartQuick.DateSelected = Me.calCalendar.StartDate
            Me.calDateEndQuick.DateSelected = Me.calCalendar.EndDate

            If Me.blnResourceCalendar Then

                Me.cboBookingStatus.SelectedValue = -1

                'remove category and resource filters
                Me.cboCategoryQuick.SelectNothing()
                Me.cboResourceQuick.SelectNothing()
                Me.cboResourceQuick.Enabled = False
                Me.lblResourceQuick.Enabled = False

                Me.cboCategoryAdvanced.SelectNothing()
                Me.cboResourceAdvanced.SelectNothing()
                Me.lblResourceAdvanced.Enabled = False
                Me.cboResourceAdvanced.Enabled = False

                Me.btnGetData.Enabled = False
                Me.mnuRefresh.Enabled = False
            End If

            ' Base filters are removed after the calendar dates are set, then SetFilterSimple
            ' rebuilds the filter text from the new dates.
            RemoveFilter(True)
            Me.SetFilterSimple()

            Me.blnSkipCalendarUpdate = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub mnuPrintServiceOrderList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintBookingList.Click
        ' Prints gvCalendarData, the grid the user sees, and passes the browse type's text.
        Me.PrintList(Me.mcbBrowse.Text, gvCalendarData)
    End Sub

    Protected Overrides Sub mnuPrintServiceOrders_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        PrintServiceOrders(gvCalendarData)
    End Sub

    ''' <summary>
    ''' No Handles clause wires this here; button states are updated from
    ''' dgvResultsCalendar_MouseUp.
    ''' </summary>
    Private Sub dgvResultsCalendar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        EnableButtons()

    End Sub

    Private Sub dgvResultsCalendar_MouseUp(sender As Object, e As MouseEventArgs) Handles dgvResultsCalendar.MouseUp
        EnableButtons()
    End Sub

    ''' <summary>
    ''' Both menus start disabled. With zero rows or several rows selected, only email can be turned
    ''' on, and only for EventsByResource with more than one row. With exactly one row,
    ''' BookingsByDate enables add-to-calendar and EventsByResource enables email.
    ''' </summary>
    Private Sub EnableButtons()
        Try

            Me.mnuOutlook.Enabled = False
            Me.mnuEmail.Enabled = False

            If (Me.gvCalendarData.SelectedRowsCount > 1) OrElse (Me.gvCalendarData.SelectedRowsCount = 0) Then

                If CType(Me.mcbBrowse.SelectedValue, BrowseType) = BrowseType.EventsByResource AndAlso Me.gvCalendarData.SelectedRowsCount > 1 Then
                    ' Email needs UseEmail on and at least one sending option. For example, an
                    ' empty SMTPServer with both Use flags False leaves it off even when UseEmail
                    ' is set.
                    Me.mnuEmail.Enabled = Variables.TELLERASettings.UseEmail AndAlso (Variables.TELLERAUser.UseOutlook OrElse Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty)
                End If

            Else

                Select Case CType(Me.mcbBrowse.SelectedValue, BrowseType)

                    Case BrowseType.BookingsByDate

                        ' Needs both the AllowAddToPersonalCalendar setting and an OutlookVersion
                        ' other than None.
                        Me.mnuOutlook.Enabled = Variables.TELLERASettings.AllowAddToPersonalCalendar AndAlso Variables.TELLERASettings.OutlookVersion <> OutlookVersion.None

                    Case BrowseType.EventsByResource

                        Me.mnuEmail.Enabled = Variables.TELLERASettings.UseEmail AndAlso (Variables.TELLERAUser.UseOutlook OrElse Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty)

                End Select
            End If

            Me.EnableOpenButton()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' On the results tab btnGetData acts as the open button. It is enabled only for exactly one
    ''' selected row and only if the user has CanOpenBookingDetail access. On any other tab it is
    ''' always enabled.
    ''' </summary>
    Protected Overrides Sub EnableOpenButton()
        Try

            If Me.tabBrowse.SelectedTab Is tabResults Then
                If (Me.gvCalendarData.SelectedRowsCount > 1) OrElse (Me.gvCalendarData.SelectedRowsCount = 0) Then
                    Me.btnGetData.Enabled = False
                Else
                    Me.btnGetData.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.CanOpenBookingDetail)
                End If
            Else
                Me.btnGetData.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub mnuPrintBookingEventCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintBookingEventCalendar.Click
        PrintEventCalendar()
    End Sub

    ''' <summary>
    ''' calCalendar_Updated is detached for the whole switch, so selection changes made while the
    ''' base rebuilds do not call SetResults; it is attached again at the end. The print menu is
    ''' then chosen by browse type. The three resource views keep whatever menu is set, and
    ''' EventsByResource gets none, so mnuPrint_Click prints the list directly.
    ''' </summary>
    Protected Overrides Sub mcbBrowse_Updated()
        Try

            'if switching browse for and were resources, then once getdata complete, can use calendar again
            RemoveHandler calCalendar.Updated, AddressOf calCalendar_Updated

            ' On the results tab, calendar navigation and the chooser are locked while the data
            ' changes, and DoEvents lets the disabled state paint. The matching unlock calls are
            ' in SetCalendar.
            If Me.tabBrowse.SelectedTab Is tabResults Then
                Me.calCalendar.LockNavigation()
                Me.mcbBrowse.Enabled = False
                Me.lblBrowseFor.Enabled = False
                Application.DoEvents()
            End If

            MyBase.mcbBrowse_Updated()

            Select Case CType(Me.mcbBrowse.SelectedValue, BrowseType)

                Case BrowseType.ResourceByDay

                Case BrowseType.ResourceByMonth

                Case BrowseType.ResourceByYear

                Case BrowseType.EventsByResource

                    Me.mnuPrint.ContextMenu = Nothing

                Case BrowseType.BookingsByDate

                    Me.mnuPrint.ContextMenu = ctxPrintBookings

                Case BrowseType.EventsByDate

                    Me.mnuPrint.ContextMenu = ctxPrint

                Case Else

                    Me.mnuPrint.ContextMenu = Nothing

            End Select

            AddHandler calCalendar.Updated, AddressOf calCalendar_Updated

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The button's text gives its mode. '&amp;Open' opens the focused calendar row. Any other text
    ''' applies the standard combos again and zeroes intMonth and intYear before the base fetch.
    ''' </summary>
    Protected Overrides Sub GetDataClick()

        'if the grid was not filled, then get the data
        If Me.btnGetData.Text = "&Open" Then
            MyBase.OpenItem(gvCalendarData, Me.gvCalendarData.GetFocusedDataRow)
        Else
            Me.SetCalendarDates()
            MyBase.GetDataClick()
        End If

    End Sub

    Protected Overrides Sub OpenItem()
        ' These overrides send each base action to gvCalendarData and its focused row instead of
        ' to the base grid.
        MyBase.OpenItem(Me.gvCalendarData, Me.gvCalendarData.GetFocusedDataRow)
    End Sub

    Protected Overrides Sub EditItem()
        EditItem(Me.gvCalendarData.GetFocusedDataRow)
    End Sub

    Protected Overrides Sub SendEmails()
        EmailReservations(Me.gvCalendarData)

    End Sub

    Protected Overrides Sub ExportData()
        ExportData(Me.gvCalendarData)
    End Sub

    Protected Overrides Sub MarkSOAsReviewed(ByVal blnReviewed As Boolean)
        MarkSOAsReviewed(blnReviewed, Me.gvCalendarData)
    End Sub

    Protected Overrides Sub ChangeCategoryState()
        ChangeCategoryState(Me.gvCalendarData)
    End Sub

    ''' <summary>
    ''' Choosing a category loads its resources into the advanced resource combo and enables it;
    ''' clearing the category disables the combo. In both cases the resource choice is cleared, so a
    ''' resource from the previous category is never left selected.
    ''' </summary>
    Private Sub cboCategoryAdvanced_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboCategoryAdvanced.SelectedValueValidated, cboCategoryAdvanced.SelectionChangeCommitted

        Try

            If Not CType(Me.cboCategoryAdvanced.CheckValueSelected = Constants.EMSIDNothing, Boolean) Then

                Me.cboResourceAdvanced.DataSource = Resources(Me.cboCategoryAdvanced.SelectedValue, False, False)
                Me.cboResourceAdvanced.DisplayMember = "Description"
                Me.cboResourceAdvanced.ValueMember = "ID"

                Me.cboResourceAdvanced.Enabled = True
                Me.lblResourceAdvanced.Enabled = True

            Else
                Me.cboResourceAdvanced.Enabled = False
                Me.lblResourceAdvanced.Enabled = False
            End If

            Me.cboResourceAdvanced.SelectNothing()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A chosen resource enables Get Data and Refresh and sets one ItemResource filter field to
    ''' that resource's ID, creating the field the first time. Clearing the resource removes the
    ''' field and hides the inventory label.
    ''' </summary>
    Private Sub cboResourceAdvanced_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboResourceAdvanced.SelectedValueValidated, cboResourceAdvanced.SelectionChangeCommitted
        Try

            Me.btnGetData.Enabled = Not CType(Me.cboResourceAdvanced.CheckValueSelected = Constants.EMSIDNothing, Boolean)
            Me.mnuRefresh.Enabled = Me.btnGetData.Enabled

            Dim objResourceFilter As BrowseField

            objResourceFilter = Me.BrowseFilter.FindField(BrowseFieldType.[ItemResource], True)

            If Not CType(Me.cboResourceAdvanced.CheckValueSelected = Constants.EMSIDNothing, Boolean) Then

                If objResourceFilter Is Nothing Then
                    objResourceFilter = Me.BrowseFilter.AddField(New BrowseFieldReservation(Me.BrowseFilter, BrowseFieldType.[ItemResource], False), False)
                    objResourceFilter.AdvancedFilter = True
                End If

                Dim rowResource As DataRowView = CType(Me.cboResourceAdvanced.SelectedItem, DataRowView)

                ' Late-bound comparison on the selected row. MaintainInventory equal to 0 hides
                ' the inventory label; any other value shows it.
                If rowResource.Item("MaintainInventory") <> 0 Then
                    Me.lblResourceInventory.Visible = True
                    ' For example, a QuantityAvailable of 15 shows 'Inventory: 15'.
                    Me.lblResourceInventory.Text = "Inventory: " & rowResource.Item("QuantityAvailable")
                Else
                    Me.lblResourceInventory.Visible = False
                End If

                objResourceFilter.SetFilter(BrowseOperator.Equal, Me.cboResourceAdvanced.SelectedValue, Nothing, Me.cboResourceAdvanced.Text)

            Else

                If objResourceFilter IsNot Nothing Then
                    Me.lblResourceInventory.Visible = False
                    Me.BrowseFilter.RemoveField(objResourceFilter)
                End If

            End If

            SetFilterSimple()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboResourceBookingStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboResourceBookingStatus.SelectedValueValidated, cboResourceBookingStatus.SelectionChangeCommitted

        Try
            ' No selection and the -1 entry both store -1 in ResourceStatusID, so the two cases
            ' are treated the same.
            If (Not CType(Me.cboResourceBookingStatus.CheckValueSelected = Constants.EMSIDNothing, Boolean) AndAlso Not CType(Me.cboResourceBookingStatus.SelectedValue = -1, Boolean)) Then
                ResourceStatusID = Me.cboResourceBookingStatus.SelectedValue
            Else
                ResourceStatusID = -1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Quick-filter version of cboCategoryAdvanced_SelectionChangeCommitted, working on the quick
    ''' resource combo and label.
    ''' </summary>
    Private Sub cboCategoryQuick_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboCategoryQuick.SelectedValueValidated, cboCategoryQuick.SelectionChangeCommitted

        Try

            If Not CType(Me.cboCategoryQuick.CheckValueSelected = Constants.EMSIDNothing, Boolean) Then

                Me.cboResourceQuick.DataSource = Resources(Me.cboCategoryQuick.SelectedValue, False, False)
                Me.cboResourceQuick.DisplayMember = "Description"
                Me.cboResourceQuick.ValueMember = "ID"

                Me.cboResourceQuick.Enabled = True
                Me.lblResourceQuick.Enabled = True

            Else
                Me.cboResourceQuick.Enabled = False
                Me.lblResourceQuick.Enabled = False
            End If

            Me.cboResourceQuick.SelectNothing()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as cboResourceAdvanced_SelectionChangeCommitted on the quick controls. Both look
    ''' up the same ItemResource field, so the most recent choice in either panel sets the filter.
    ''' </summary>
    Private Sub cboResourceQuick_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboResourceQuick.SelectedValueValidated, cboResourceQuick.SelectionChangeCommitted
        Try

            Me.btnGetData.Enabled = Not CType(Me.cboResourceQuick.CheckValueSelected = Constants.EMSIDNothing, Boolean)
            Me.mnuRefresh.Enabled = Me.btnGetData.Enabled

            Dim objResourceFilter As BrowseField

            objResourceFilter = Me.BrowseFilter.FindField(BrowseFieldType.[ItemResource], True)

            If Not CType(Me.cboResourceQuick.CheckValueSelected = Constants.EMSIDNothing, Boolean) Then

                If objResourceFilter Is Nothing Then
                    objResourceFilter = Me.BrowseFilter.AddField(New BrowseFieldReservation(Me.BrowseFilter, BrowseFieldType.[ItemResource], False), False)
                    objResourceFilter.AdvancedFilter = True
                End If

                Dim rowResource As DataRowView = CType(Me.cboResourceQuick.SelectedItem, DataRowView)

                If rowResource.Item("MaintainInventory") <> 0 Then
                    Me.lblResourceInventoryQuick.Visible = True
                    Me.lblResourceInventoryQuick.Text = "Inventory: " & rowResource.Item("QuantityAvailable")
                Else
                    Me.lblResourceInventoryQuick.Visible = False
                End If

                objResourceFilter.SetFilter(BrowseOperator.Equal, Me.cboResourceQuick.SelectedValue, Nothing, Me.cboResourceQuick.Text)

            Else

                If objResourceFilter IsNot Nothing Then
                    Me.lblResourceInventoryQuick.Visible = False
                    Me.BrowseFilter.RemoveField(objResourceFilter)
                End If

            End If

            SetFilterSimple()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches between 0 and 1 so that mnuPrint_Click ignores every second call.
    ''' </summary>
    Dim intReservationPrint As Integer

    ''' <summary>
    ''' A handled call leaves the counter at 1, so the next call resets it to 0 and returns; the one
    ''' after that is handled again. A handled call first brings the grid up to date with
    ''' SetResults, then prints the list directly only when the browse type has no context menu.
    ''' </summary>
    Protected Overrides Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click

        'since when right click shows up in win pda, so does left-click, need to react to left-click only once!
        If intReservationPrint = 1 Then
            intReservationPrint = 0
            Exit Sub
        End If

        SetResults()

        If Me.mnuPrint.ContextMenu Is Nothing Then
            Me.PrintList(Me.mcbBrowse.Text, gvCalendarData)
        End If

        intReservationPrint = intReservationPrint + 1

    End Sub

#End Region

#Region " Private Methods "

    Private Sub gvCalendarData_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvCalendarData.FocusedRowChanged
        Try

            ' Negative row handles belong to DevExpress group and special rows, so only data rows
            ' update the base controls.
            If e.FocusedRowHandle >= 0 Then
                SetControls()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Colors only the State column. StateColor is read as display text and converted to Integer;
    ''' an empty or 0 value leaves the cell as it is.
    ''' </summary>
    Private Sub gvCalendarData_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gvCalendarData.RowCellStyle

        Try

            If e.RowHandle >= 0 Then
                If Not gvCalendarData.Columns.ColumnByFieldName("StateColor") Is Nothing Then

                    If gvCalendarData.GetRowCellDisplayText(e.RowHandle, gvCalendarData.Columns("StateColor")) <> String.Empty Then

                        Dim intColor As Integer

                        intColor = gvCalendarData.GetRowCellDisplayText(e.RowHandle, gvCalendarData.Columns("StateColor"))

                        If intColor <> 0 AndAlso e.Column.FieldName = "State" Then
                            'change the cell color
                            e.Appearance.BackColor = Color.FromArgb(intColor)
                            e.Appearance.BackColor2 = Color.FromArgb(intColor)
                        End If

                    End If

                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new 12-row DataView of month names with IDs 1 to 12 on every call, so each month
    ''' combo binds to its own copy. MonthName uses the current culture.
    ''' </summary>
    Private Function Months() As DataView
        Dim tblMonths As New DataTable("Data")
        Dim rowMonth As DataRow
        Dim dvMonths As New DataView

        'add columns
        tblMonths.Columns.Add("Description", Type.GetType("System.String"))
        tblMonths.Columns.Add("ID", Type.GetType("System.Int32"))

        Dim intMonth As Integer

        'add legend data
        For intMonth = 1 To 12

            rowMonth = tblMonths.NewRow
            ' Item(0) is Description and Item(1) is ID, in the order the columns were added.
            rowMonth.Item(0) = MonthName(intMonth)
            rowMonth.Item(1) = intMonth

            tblMonths.Rows.Add(rowMonth)
        Next intMonth

        dvMonths.Table = tblMonths

        dvMonths.AllowNew = False
        dvMonths.AllowDelete = False

        Return dvMonths

    End Function

    Protected Overrides Sub AddAppointment(ByVal blnMeeting As Boolean)
        AddAppointment(Me.gvCalendarData, Me.gvCalendarData.GetFocusedDataRow, blnMeeting)
    End Sub

    ''' <summary>
    ''' Sends the ID of every row in the base results as XML to tellera_RPT_EventCalendar. It reads
    ''' a copy of the table, so day selection and row filters do not reduce the list. Table 0 holds
    ''' the report rows and table 1 the field lookups. Each non-holiday row gets DisplayText in the
    ''' fixed or the configured format, and the view then goes to rptEventCalendar for the
    ''' calendar's month and year.
    ''' </summary>
    Private Sub PrintEventCalendar()
        Try

            Dim dac As New DataAccessComponent
            Dim cmd As SqlParameterCollection = dac.ParameterCollection
            Dim dvReports As New DataView
            Dim dsReports As DataSet
            Dim dvLookups As New DataView
            Dim rptReport As TELLERA.Reports.rptEventCalendar
            Dim strFields As String = String.Empty
            Dim strFieldDef As String = String.Empty

            'build booking list for xml
            Dim lstIDs As New List(Of Integer)

            Dim dv As New DataView(CType(Me.dgvResults.DataSource, DataView).Table.Copy)

            Dim rowData As DataRowView

            For Each rowData In dv

                'build booking array
                lstIDs.Add(CType(rowData("Booking ID"), Integer))

            Next rowData

            'build booking array
            cmd.Add("@BookingList", SqlDbType.Xml).Value = GetIDsXML(lstIDs, "Bookings")

            dsReports = dac.RetrieveDataset("tellera_RPT_EventCalendar", cmd)

            dvReports.Table = dsReports.Tables(0)
            dvLookups.Table = dsReports.Tables(1)

            Dim rowView As DataRowView

            'default, filter holidays
            If Variables.TELLERASettings.CalendarInquiryPrintFormat = 0 Then
                dvReports.Sort = "Year, Month, TimeEventStart, BookingEventName"
            Else
                dvLookups.Sort = "Sequence"

                ' Each lookup adds its column to the sort list. For example, lookups Room then
                ' TimeEventStart give the sort 'Year, Month, RoomDescription,TimeEventStart'.
                For Each rowView In dvLookups
                    Select Case CType(rowView.Item("FieldID"), CalendarField)
                        Case CalendarField.Coordinator
                            strFieldDef = "EventCoordinator"
                        Case CalendarField.EventName
                            strFieldDef = "BookingEventName"
                        Case CalendarField.ReservationEventName
                            strFieldDef = "ReservationEventName"
                        Case CalendarField.TimeEventStart
                            strFieldDef = "TimeEventStart"
                        Case CalendarField.Event
                            strFieldDef = "GroupName"
                        Case CalendarField.Room
                            strFieldDef = "RoomDescription"
                        Case CalendarField.TimeEventEnd
                            strFieldDef = "TimeEventEnd"
                        Case CalendarField.TimeSetupStart
                            strFieldDef = "TimeBookingStart"
                        Case CalendarField.TimeTeardownEnd
                            strFieldDef = "TimeBookingEnd"
                        Case CalendarField.SetupCount
                            strFieldDef = "SetupCount"
                    End Select

                    If strFields = String.Empty Then
                        strFields = strFieldDef
                    Else
                        strFields = strFields & "," & strFieldDef
                    End If
                Next
                dvReports.Sort = "Year, Month, " & strFields
            End If

            ' DisplayText is filled only for rows with Holiday = 0. The filter is cleared before
            ' the view reaches the report, so holiday rows go with it unchanged.
            dvReports.RowFilter = "Holiday = 0"

            Dim strText As String

            For Each rowView In dvReports
                If Variables.TELLERASettings.CalendarInquiryPrintFormat = 0 Then
                    ' Fixed format is the start time in the user's time format, a space, then the
                    ' booking event name.
                    rowView.Item("DisplayText") = Format((rowView!TimeEventStart), Variables.TELLERAUser.FormatTime) & " " & rowView!BookingEventName
                Else
                    strText = String.Empty

                    Dim rowField As DataRowView

                    ' Walks the same lookups in Sequence order and joins their values with spaces.
                    ' The two end times are joined with ' - ' so they read as a range after a
                    ' start time. For example EventName, TimeEventStart, TimeEventEnd gives 'Gala
                    ' 6:00 PM - 9:00 PM' with an h:mm tt format.
                    For Each rowField In dvLookups
                        Select Case CType(rowField.Item("FieldID"), CalendarField)
                            Case CalendarField.Coordinator
                                If strText = String.Empty Then
                                    strText = rowView!EventCoordinator
                                Else
                                    strText = strText & " " & rowView!EventCoordinator
                                End If
                            Case CalendarField.EventName
                                If strText = String.Empty Then
                                    strText = rowView!BookingEventName
                                Else
                                    strText = strText & " " & rowView!BookingEventName
                                End If
                            Case CalendarField.ReservationEventName
                                If strText = String.Empty Then
                                    strText = rowView!ReservationEventName
                                Else
                                    strText = strText & " " & rowView!ReservationEventName
                                End If
                            Case CalendarField.TimeEventStart
                                If strText = String.Empty Then
                                    strText = Format((rowView!TimeEventStart), Variables.TELLERAUser.FormatTime)
                                Else
                                    strText = strText & " " & Format((rowView!TimeEventStart), Variables.TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.Event
                                strFieldDef = "GroupName"
                                If strText = String.Empty Then
                                    strText = rowView!GroupName
                                Else
                                    strText = strText & " " & rowView!GroupName
                                End If
                            Case CalendarField.Room
                                If strText = String.Empty Then
                                    strText = rowView!RoomDescription
                                Else
                                    strText = strText & " " & rowView!RoomDescription
                                End If
                            Case CalendarField.TimeEventEnd
                                If strText = String.Empty Then
                                    strText = Format((rowView!TimeEventEnd), Variables.TELLERAUser.FormatTime)
                                Else
                                    strText = strText & " - " & Format((rowView!TimeEventEnd), Variables.TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.TimeSetupStart
                                If strText = String.Empty Then
                                    strText = Format((rowView!TimeBookingStart), Variables.TELLERAUser.FormatTime)
                                Else
                                    strText = strText & " " & Format((rowView!TimeBookingStart), Variables.TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.TimeTeardownEnd
                                If strText = String.Empty Then
                                    strText = Format((rowView!TimeBookingEnd), Variables.TELLERAUser.FormatTime)
                                Else
                                    strText = strText & " - " & Format((rowView!TimeBookingEnd), Variables.TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.SetupCount
                                strFieldDef = "SetupCount"
                                If strText = String.Empty Then
                                    strText = rowView!SetupCount
                                Else
                                    strText = strText & " " & rowView!SetupCount
                                End If
                        End Select
                    Next
                    rowView.Item("DisplayText") = strText
                End If
            Next

            dvReports.RowFilter = String.Empty

            ' The DataSet stays usable after the data access component is disposed, because its
            ' tables are already filled in memory.
            dac.Dispose()

            dac = Nothing
            cmd = Nothing

            'create report
            rptReport = New TELLERA.Reports.rptEventCalendar

            'set report variables
            rptReport.CalendarMonth = Me.calCalendar.CalendarMonth
            rptReport.CalendarYear = Me.calCalendar.CalendarYear
            rptReport.ReportComment = String.Empty

            'set report and run
            Me.ReportDataSource = dvReports
            Me.Report = rptReport
            Me.RunReport()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetCalendar()
        ' Overload that writes counts without forcing a reset. A reset still happens if intMonth
        ' or intYear is 0.
        Me.SetCalendar(False)
    End Sub

    ''' <summary>
    ''' Writes the day counts and, when a reset is requested, points the calendar at a month again
    ''' and fetches new data if its range moved. It locks navigation and the browse chooser, brings
    ''' the grid up to date through SetResults, resets if needed, and then fills each of the 42
    ''' cells. Every way out gives back navigation, redraw and blnSettingCalendar.
    ''' </summary>
    Private Sub SetCalendar(ByVal blnResetCalendar As Boolean)
        Try

            If Me.blnSettingCalendar = False Then

                Me.blnSettingCalendar = True

                Me.calCalendar.LockNavigation()
                Me.mcbBrowse.Enabled = False
                Me.lblBrowseFor.Enabled = False

                Me.SetResults()

                Application.DoEvents()

                Me.Cursor = Cursors.WaitCursor

                ' wParam 0 of WM_SETREDRAW stops the results tab repainting while the
                ' calendar and grid are rebuilt. Both exits below and the Catch send the matching
                ' call with wParam 1, and a new exit must do the same or the tab stays frozen.
                SendMessage(tabResults.Handle, WM_SETREDRAW, 0, 0)

                ' intMonth or intYear at 0 (first use, or after SetCalendarDates) forces a reset
                ' even when the caller passed False.
                If Me.intMonth = 0 OrElse Me.intYear = 0 Then
                    blnResetCalendar = True
                End If

                ' No data is loaded, so there is nothing to count. Everything locked above is
                ' released and the method returns early.
                If Me.dgvResults.DataSource Is Nothing Then
                    Me.calCalendar.UnlockNavigation()
                    Me.mcbBrowse.Enabled = True
                    Me.lblBrowseFor.Enabled = True
                    SendMessage(tabResults.Handle, WM_SETREDRAW, 1, 0)
                    Me.Invalidate(True)
                    Me.blnSettingCalendar = False
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor

                If blnResetCalendar Then

                    If Me.intMonth = 0 OrElse Me.intYear = 0 Then

                        ' Month and year come from the combos of the active filter mode. If
                        ' intMonth and intYear are already set, the calendar keeps its current
                        ' month and only the selected days are cleared.
                        If intCurrentFilterMode = BrowseFilterMode.Standard Then
                            Me.intMonth = Me.cboMonth.SelectedValue
                            Me.intYear = Me.cboYear.SelectedItem
                        Else
                            Me.intMonth = Me.cboMonthQuick.SelectedValue
                            Me.intYear = Me.cboYearQuick.SelectedItem
                        End If

                        'set the new calendar dates
                        Me.calCalendar.SetCalendar(Me.intMonth, Me.intYear)

                    End If

                    Me.Cursor = Cursors.WaitCursor

                    'clear the dates
                    Me.calCalendar.ClearAllDates(True)

                    Dim blnUpdateFilter As Boolean

                    ' True only when both the start and the end differ from the calendar's range.
                    ' A change at only one end leaves it False, and no new fetch is made.
                    blnUpdateFilter = (Me.calDateStart.DateSelected <> Me.calCalendar.StartDate AndAlso Me.calDateEnd.DateSelected <> Me.calCalendar.EndDate)

                    'make sure filter dates are updated
                    Me.calDateStart.DateSelected = Me.calCalendar.StartDate
                    Me.calDateEnd.DateSelected = Me.calCalendar.EndDate
                    Me.calDateStartQuick.DateSelected = Me.calCalendar.StartDate
                    Me.calDateEndQuick.DateSelected = Me.calCalendar.EndDate

                    'if the dates have changed from last time, get the data
                    If blnUpdateFilter Then

                        ' The filter text and the base filter are rebuilt from the new dates
                        ' before GetData runs, so the fetch covers the visible range.
                        Me.SetFilterSimple()
                        Me.InitializeFilter()

                        Me.Cursor = Cursors.WaitCursor
                        Me.GetData()

                    End If

                    Me.Cursor = Cursors.WaitCursor

                End If

                'set the results
                Dim dvResults As DataView
                Dim dtmStartDate, dtmCurrentDate As DateTime
                Dim intDay As Integer

                dvResults = CType(Me.dgvResults.DataSource, DataView)
                dtmStartDate = Me.calCalendar.StartDate

                ' RetrieveData is inherited. When it is False no counts are written, but the
                ' selection handling below still runs.
                If Me.RetrieveData Then
                    'for each day of the grid, set the data for that day
                    For intDay = 0 To 41

                        Me.Cursor = Cursors.WaitCursor

                        dtmCurrentDate = DateAdd(DateInterval.Day, intDay, dtmStartDate)

                        ' Each cell counts only rows in the half-open range from its day up to the
                        ' next day, so a row whose Date has a time part is still counted once, on
                        ' its own day.
                        dvResults.RowFilter = "Date >= '" & dtmCurrentDate & "' AND Date < '" & DateAdd(DateInterval.Day, 1, dtmCurrentDate) & "'"

                        If dvResults.Count <> 0 Then

                            Dim dblCount As Double
                            Dim drvData As DataRowView

                            Select Case CType(Me.mcbBrowse.SelectedValue, BrowseType)

                                ' ResourceByDay adds up Item Quantity for the day's rows. Rows of
                                ' 2 and 1.5 show '3.5 Resources'; a total of exactly 1 uses the
                                ' singular 'Resource'.
                                Case BrowseType.ResourceByDay

                                    dblCount = 0

                                    For Each drvData In dvResults
                                        dblCount = dblCount + drvData.Item("Item Quantity")
                                    Next

                                    If dblCount = 1 Then
                                        Me.calCalendar.SetDayText(dtmCurrentDate, dblCount & " Resource")
                                    Else
                                        Me.calCalendar.SetDayText(dtmCurrentDate, dblCount & " Resources")
                                    End If

                                ' Every other type shows the day's row count; three bookings show
                                ' '3'.
                                Case Else

                                    'case all other dates
                                    Me.calCalendar.SetDayText(dtmCurrentDate, dvResults.Count.ToString)

                            End Select

                        End If
                    Next intDay

                    'remove filter
                    dvResults.RowFilter = String.Empty

                End If

                'if nothing is selected, show nothing on grid
                'check for no dates selected
                If Me.calCalendar.DatesSelected.Count = 0 Then
                    ' With no days selected, the filter keeps only rows that have no Date.
                    dvResults.RowFilter = "Date Is Null"
                End If

                Me.calCalendar.UnlockNavigation()
                Me.mcbBrowse.Enabled = True
                Me.lblBrowseFor.Enabled = True

                ' The resource month and year views switch the calendar to single-day selection
                ' and set LockHeaderSelectors. Every other type turns both off.
                Select Case CType(Me.mcbBrowse.SelectedValue, BrowseType)
                    Case BrowseType.ResourceByMonth, BrowseType.ResourceByYear
                        Me.calCalendar.SelectSingleDay = True
                        Me.calCalendar.LockHeaderSelectors = True
                    Case Else
                        Me.calCalendar.SelectSingleDay = False
                        Me.calCalendar.LockHeaderSelectors = False
                End Select

                SendMessage(tabResults.Handle, WM_SETREDRAW, 1, 0)
                Me.Invalidate(True)

                Me.blnSettingCalendar = False

            End If


        Catch ex As Exception
            ErrorHandler(ex)
            ' A run stopped part way gives back navigation, the browse combo, redraw and the
            ' guard flag as its normal end does, so later refreshes run again.
            Me.calCalendar.UnlockNavigation()
            Me.mcbBrowse.Enabled = True
            Me.lblBrowseFor.Enabled = True
            SendMessage(tabResults.Handle, WM_SETREDRAW, 1, 0)
            Me.Invalidate(True)
            Me.blnSettingCalendar = False
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Applies the standard combos to the calendar, using today's month or year for an empty combo.
    ''' It copies the calendar's range to both date-picker pairs and the filter text. It zeroes
    ''' intMonth and intYear so the next SetCalendar resets from the combos. It always reads the
    ''' standard combos, whatever the filter mode.
    ''' </summary>
    Private Sub SetCalendarDates()
        Try

            If Me.cboMonth.CheckValueSelected = Constants.EMSIDNothing Then
                Me.cboMonth.SelectedValue = GetTodayOffSet.Month
            End If

            If Me.cboYear.CheckValueSelected = Constants.EMSIDNothing Then
                Me.cboYear.SelectedItem = GetTodayOffSet.Year
            End If

            Me.blnSkipCalendarUpdate = True

            'set the default calendar month / year
            Me.calCalendar.SetCalendar(Me.cboMonth.SelectedValue, Me.cboYear.SelectedItem)

            'make sure filter dates are updated
            Me.calDateStart.DateSelected = Me.calCalendar.StartDate
            Me.calDateEnd.DateSelected = Me.calCalendar.EndDate

            'make sure filter dates are updated
            Me.calDateStartQuick.DateSelected = Me.calCalendar.StartDate
            Me.calDateEndQuick.DateSelected = Me.calCalendar.EndDate

            Me.SetFilterSimple()

            Me.intMonth = 0
            Me.intYear = 0

            Me.blnSkipCalendarUpdate = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds gvCalendarData for the calendar's selected days. Static locals keep, for each form,
    ''' the last selected days and browse type. The grid is rebuilt only if either has changed;
    ''' otherwise the method returns at once. Without data, or with RetrieveData False, only the
    ''' menu and control updates at the end run.
    ''' </summary>
    Private Sub SetResults()

        Try

            ' Lets pending paint and input messages run before the comparison and rebuild.
            Application.DoEvents()

            If (Not (Me.dgvResults.DataSource Is Nothing)) AndAlso (Me.RetrieveData) Then

                'make sure to update the columns if new dates were selected (only)

                Static blnUpdateCalendarResultsColumns As Boolean
                Static lstCalendarDates As ArrayList

                ' First call: there is no saved list yet, so the grid is always built.
                If lstCalendarDates Is Nothing Then
                    lstCalendarDates = New ArrayList
                    blnUpdateCalendarResultsColumns = True
                Else
                    ' The days are compared as sets in both directions. Saved days A and B against
                    ' selected days B and C have equal counts, but C is missing from the saved
                    ' list, so a rebuild is flagged.
                    If lstCalendarDates.Count <> Me.calCalendar.DatesSelected.Count Then

                        blnUpdateCalendarResultsColumns = True

                    Else

                        Dim dtmDate As Date

                        For Each dtmDate In Me.calCalendar.DatesSelected.ToArray

                            If lstCalendarDates.Contains(dtmDate) = False Then
                                blnUpdateCalendarResultsColumns = True
                            End If

                        Next dtmDate

                        If blnUpdateCalendarResultsColumns = False Then

                            For Each dtmDate In lstCalendarDates.ToArray
                                If Not Me.calCalendar.DatesSelected.Contains(dtmDate) Then
                                    blnUpdateCalendarResultsColumns = True
                                End If
                            Next dtmDate

                        End If
                    End If
                End If

                'should only update the cols here if the dates have been refreshed or if the type is different
                Static objBrowseTypePrevious As BrowseType

                ' Returns early, before the grid or the menus are touched, when neither the
                ' selection nor the browse type has changed.
                If Not blnUpdateCalendarResultsColumns AndAlso objBrowseTypePrevious = Me.mcbBrowse.SelectedValue Then Exit Sub

                blnUpdateCalendarResultsColumns = False
                ' Stores a clone, so later selection changes in the calendar do not alter the
                ' saved list.
                lstCalendarDates = CType(Me.calCalendar.DatesSelected.Clone, ArrayList)
                objBrowseTypePrevious = Me.mcbBrowse.SelectedValue

                Me.gvCalendarData.OptionsSelection.MultiSelect = Me.gvData.OptionsSelection.MultiSelect

                Dim gvsGridView As TELLERA.Common.BaseObjects.DXGridSettings = GetGridViewSettings(Me.objFilter)


                ' The settings start empty on every rebuild. Date, time and decimal columns are
                ' given by zero-based index from ReservationField.
                gvsGridView.ClearColumns()

                gvsGridView.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
                gvsGridView.TimeFormat = Variables.TELLERAUser.FormatTime
                gvsGridView.BrowseListType = CType(Me.mcbBrowse.SelectedValue, BrowseType)

                Select Case CType(Me.mcbBrowse.SelectedValue, BrowseType)

                    ' Month and year views show four columns, with the start and end dates at 0
                    ' and 1.
                    Case BrowseType.ResourceByMonth, BrowseType.ResourceByYear

                        gvsGridView.DateColumns.Add(ReservationField.EventStart)
                        gvsGridView.DateColumns.Add(ReservationField.EventEnd)

                        'set the columns 
                        If CType(Me.mcbBrowse.SelectedValue, BrowseType) = BrowseType.ResourceByYear Then
                            gvsGridView.ColumnsVisible = MonthCalendarColumns.ResourceByMonth
                        Else
                            gvsGridView.ColumnsVisible = MonthCalendarColumns.ResourceByDay
                        End If

                    Case BrowseType.EventsByResource
                        gvsGridView.DateColumns.Add(ReservationField.EventStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeEventStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeEventEnd)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeSetupStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeTeardownEnd)
                        gvsGridView.ColumnsVisible = ReservationColumns.EventsByResource

                    ' Same date and time columns as EventsByResource. The license check decides
                    ' between 12 and 13 visible columns.
                    Case BrowseType.BookingsByDate
                        gvsGridView.DateColumns.Add(ReservationField.EventStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeEventStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeEventEnd)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeTeardownEnd)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeSetupStart)
                        If TELLERASettings.LicenseKeys.Contains(LicenseKey.CheckInCheckOut) Then
                            gvsGridView.ColumnsVisible = ReservationColumns.EventsByEventWithStatus
                        Else
                            gvsGridView.ColumnsVisible = ReservationColumns.EventsByEvent
                        End If

                    ' The day view also formats QuantityUsed as a decimal, the last of its 13
                    ' visible columns.
                    Case BrowseType.ResourceByDay

                        gvsGridView.DateColumns.Add(ReservationField.EventStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeEventStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeEventEnd)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeSetupStart)
                        gvsGridView.TimeColumns.Add(ReservationField.TimeTeardownEnd)
                        gvsGridView.DecimalColumns.Add(ReservationField.QuantityUsed)

                        gvsGridView.ColumnsVisible = ReservationColumns.ResourceByDay

                End Select

                'get the currently filtered results
                Dim dv As DataView = CType(Me.dgvResults.DataSource, DataView)
                dv.RowFilter = String.Empty
                Dim strFilter As String = String.Empty
                Dim dtmFilterDate As DateTime
                Dim dvGrid As DataView

                ' Builds one clause per selected day joined by OR. Days A and B give '(Date >= A
                ' AND Date < A+1) OR (Date >= B AND Date < B+1)'.
                If lstCalendarDates.Count = 0 Then
                    dv.RowFilter = "Date Is Null"
                Else
                    For Each dtmFilterDate In lstCalendarDates.ToArray
                        If dv.RowFilter = String.Empty Then
                            dv.RowFilter = "(Date >= '" & dtmFilterDate & "' AND Date < '" & DateAdd(DateInterval.Day, 1, dtmFilterDate) & "')"
                        Else
                            ' dvGrid points to the same view as dv, so the OR clause is added to
                            ' dv's own filter.
                            dvGrid = dv
                            dvGrid.RowFilter = dvGrid.RowFilter & " OR (Date >= '" & dtmFilterDate & "' AND Date < '" & DateAdd(DateInterval.Day, 1, dtmFilterDate) & "')"
                        End If
                    Next dtmFilterDate
                End If

                ' Detached so that the rebuild and the saved layout below do not set
                ' blnSaveGridView.
                RemoveHandler gvCalendarData.ColumnPositionChanged, AddressOf gvCalendarData_ColumnPositionChanged
                RemoveHandler gvCalendarData.ColumnWidthChanged, AddressOf gvCalendarData_ColumnPositionChanged

                'save the filters
                If intPreviousBrowseType <> CType(0, BrowseType) Then
                    If blnSaveGridView Then
                        TELLERA.Common.Controls.Variables.TELLERAGridSettings.Save(Me, gvCalendarData, String.Empty, intPreviousBrowseType, 0)
                    End If
                End If

                blnSaveGridView = False
                intPreviousBrowseType = CType(Me.mcbBrowse.SelectedValue, BrowseType)

                'build columns
                Me.gvCalendarData.Columns.Clear()

                ' Setting DataSource to Nothing first makes the grid bind again and create columns
                ' from dv, which the summary on column 0 below relies on.
                Me.dgvResultsCalendar.DataSource = Nothing

                Me.dgvResultsCalendar.DataSource = dv

                Me.gvCalendarData.Columns.Item(0).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "{0} Records")

                'set the data here
                TELLERA.Common.BaseObjects.Functions.SetGridView(Me.gvCalendarData, gvsGridView)

                TELLERA.Common.Controls.Variables.TELLERAGridSettings.SetGrid(Me, Me.gvCalendarData, String.Empty, CType(Me.mcbBrowse.SelectedValue, BrowseType), CategoryType.None)

                AddHandler gvCalendarData.ColumnPositionChanged, AddressOf gvCalendarData_ColumnPositionChanged
                AddHandler gvCalendarData.ColumnWidthChanged, AddressOf gvCalendarData_ColumnPositionChanged

            End If

            ' Menus that need one particular row start disabled after every call; EnableButtons
            ' turns them on again after a mouse click.
            Me.mnuEmail.Enabled = False
            Me.mnuOutlook.Enabled = False

            SetControls()

            Me.gvCalendarData.Focus()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After the base switches panels, the calendar is pointed at the month and year of the newly
    ''' active combo pair, or today's for an empty combo. Both picker pairs are synced. In resource
    ''' mode Get Data and Refresh follow whether that panel has a resource chosen. The DataSource
    ''' checks skip SetCalendar for calls made before Load binds the combos.
    ''' </summary>
    Protected Overrides Sub SetFilterMode()
        Try

            MyBase.SetFilterMode(Me.blnResourceCalendar)

            Me.blnSkipCalendarUpdate = True

            'set calendar if called from other locations
            If Me.intCurrentFilterMode = BrowseFilterMode.Standard Then

                If Me.cboMonth.CheckValueSelected = Constants.EMSIDNothing Then
                    Me.cboMonth.SelectedValue = GetTodayOffSet.Month
                End If

                If Me.cboYear.CheckValueSelected = Constants.EMSIDNothing Then
                    Me.cboYear.SelectedItem = GetTodayOffSet.Year
                End If

                'set the new calendar dates
                If Me.cboMonth.DataSource IsNot Nothing Then Me.calCalendar.SetCalendar(Me.cboMonth.SelectedValue, Me.cboYear.SelectedItem)

                If Me.blnResourceCalendar Then
                    Me.btnGetData.Enabled = Not CType(Me.cboResourceAdvanced.CheckValueSelected = Constants.EMSIDNothing, Boolean)
                    Me.mnuRefresh.Enabled = Me.btnGetData.Enabled
                End If

            Else

                If Me.cboMonthQuick.CheckValueSelected = Constants.EMSIDNothing Then
                    Me.cboMonthQuick.SelectedValue = GetTodayOffSet.Month
                End If

                If Me.cboYearQuick.CheckValueSelected = Constants.EMSIDNothing Then
                    Me.cboYearQuick.SelectedItem = GetTodayOffSet.Year
                End If

                'set the new calendar dates
                If Me.cboMonthQuick.DataSource IsNot Nothing Then Me.calCalendar.SetCalendar(Me.cboMonthQuick.SelectedValue, Me.cboYearQuick.SelectedItem)

                If Me.blnResourceCalendar Then
                    Me.btnGetData.Enabled = Not CType(Me.cboResourceQuick.CheckValueSelected = Constants.EMSIDNothing, Boolean)
                    Me.mnuRefresh.Enabled = Me.btnGetData.Enabled
                End If

            End If

            'make sure filter dates are updated
            Me.calDateStart.DateSelected = Me.calCalendar.StartDate
            Me.calDateEnd.DateSelected = Me.calCalendar.EndDate
            Me.calDateStartQuick.DateSelected = Me.calCalendar.StartDate
            Me.calDateEndQuick.DateSelected = Me.calCalendar.EndDate

            Me.SetFilterSimple()

            Me.blnSkipCalendarUpdate = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetTimes()
        ' The base layout runs first; the resource panel position and minimum size from Load are
        ' then applied again.
        MyBase.SetTimes()

        Try

            'if resource, have to re-set the position and min size

            If Me.blnResourceCalendar Then
                Me.pnlFilterReset.Left = Me.pnlResource.Left + Me.pnlResource.Width + 4
                Me.MinimumSize = New Size(808, 495)
                Me.Invalidate()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the standard combos again and zeroes intMonth and intYear before the base refresh,
    ''' so any later SetCalendar resets from the combos.
    ''' </summary>
    Protected Overrides Sub RefreshData()
        Try
            SetCalendarDates()
            MyBase.RefreshData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetControls()
        ' Gives the base control logic the calendar grid in place of the base results grid.
        MyBase.SetControls(gvCalendarData)
    End Sub

    ''' <summary>
    ''' GetColor starts from the current day-count color. A different ARGB value is applied and, on
    ''' the results tab, RefreshData writes the counts in it. The color is saved to the user
    ''' settings when the form closes.
    ''' </summary>
    Protected Overrides Sub ChangeCalendarDayCountColor()
        Try

            Dim objColor, objColorNew As Color

            objColor = Me.calCalendar.CalendarDayTextLabelColor
            objColorNew = Me.GetColor(objColor)

            'change the text color

            If objColor.ToArgb <> objColorNew.ToArgb Then
                Me.calCalendar.CalendarDayTextLabelColor = objColorNew

                If Me.tabBrowse.SelectedTab Is tabResults Then
                    Me.RefreshData()
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
