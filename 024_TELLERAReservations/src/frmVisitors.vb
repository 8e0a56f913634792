' Lists visitors booked in a date range for a chosen building, area or view. From that list the
' user can check visitors in or out, undo those steps, print badges, send email and open service
' orders. A second tab lists visitor groups filtered by the cities of the selected building, and
' selecting a group loads its visitors into a lower grid where new visitors can be added. FillForm
' runs on load; FillList and FillGroupVisitors then pass DataViews through SetVisitors or
' SetGroups. Each selection change runs SetButtons, which stores the shared check-in mode in
' intMode for CheckIn to read, while blnRefreshVisitors defers a reload of the main grid to the
' next tab change.
Imports TELLERA.Configuration
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Data.DataAccess
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Controls

Public Class frmVisitors
    Inherits GenericForm
    ''' <summary>
    ''' Check-in state of the selected rows, taken from the first selected row: no check-in time
    ''' gives CheckIn, a check-in time with no check-out time gives CheckOutOrUndoCheckIn, and both
    ''' times give UndoCheckOut.
    ''' </summary>
    Private Enum CheckInMode
        CheckIn
        CheckOutOrUndoCheckIn
        UndoCheckOut
    End Enum
    ''' <summary>
    ''' Written by SetButtons on every selection change and read by CheckIn to decide which stored
    ''' procedure flags to send, so the two must stay in step.
    ''' </summary>
    Private intMode As CheckInMode
    ''' <summary>
    ''' Comma-joined Cities values of the current building, rebuilt by SetBuildingProperties and
    ''' passed to List.VisitorGroups to narrow the group list.
    ''' </summary>
    Private strCities As String = String.Empty
    ''' <summary>
    ''' Cached result of the building properties query; SetBuildingProperties re-queries when this
    ''' is Nothing or the building changes.
    ''' </summary>
    Private dvwBuildingProperties As DataView
    ''' <summary>
    ''' Set after the group grid's visitors change, so the next tab switch reloads dgvVisitors,
    ''' which would otherwise show stale check-in data.
    ''' </summary>
    Private blnRefreshVisitors As Boolean
    Private intCategoryID As Integer
    Private blnBadgeDLL As Boolean
    ''' <summary>
    ''' Start date, building and service order ID passed in by the dashboard constructor; FillForm
    ''' uses them in place of the user's defaults when intSODID is nonzero.
    ''' </summary>
    Private dteStartDate As Date
    Private intBuildingID As Integer
    Private intSODID As Integer
    ''' <summary>
    ''' Set True by the dashboard constructor; the parameterless constructor leaves it False.
    ''' </summary>
    Public VisitorFromDashboard As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, btnGroupsClose.Click
        Close()
    End Sub

    Private Sub tabItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabItems.SelectedIndexChanged
        Try
            ' The flag is cleared before reloading, so a later tab change does not query again
            ' unless a new group-side change sets it.
            If blnRefreshVisitors Then
                blnRefreshVisitors = False
                ' Search boxes become wildcard patterns: "*" turns into "%" and the text is
                ' wrapped in "%", so "Sm*th" becomes "%Sm%th%". Adding 1439 minutes to the end
                ' date covers the whole day up to 23:59.
                SetVisitors(dgvVisitors, List.Visitors(calStartDate.DateSelected, calEndDate.DateSelected.AddMinutes(1439), "%" & txtVisitor.Text.Replace("*", "%") & "%", "%" & txtGroup.Text.Replace("*", "%") & "%", CInt(cboBuilding.SelectedValue), cboBuilding.BuildingViewType, TELLERAUser.ID))
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmVisitors_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' A Static local keeps its value across calls for this form instance, so focus is set only
        ' on the first activation and is not moved back when the user returns to the form.
        Static stcStarting As Boolean
        Try
            If Not stcStarting Then
                stcStarting = True
                ' VisitorGroupLookup records which tab was last in use; FormClosing saves it and
                ' FillForm also reads it to choose the starting tab.
                If TELLERAUser.VisitorGroupLookup Then
                    ActiveControl = txtGroup
                Else
                    ActiveControl = txtVisitor
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmVisitors_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Saves True when the form closes on the groups tab; the next opening then focuses the
            ' group search box and selects that tab.
            TELLERAUser.VisitorGroupLookup = tabItems.SelectedTab Is tabGroups
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmVisitors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub mnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExport.Click
        TELLERA.Common.BaseObjects.Functions.OutputToExcel(dgvVisitors, "Visitors")
    End Sub

    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        FillList()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, dgvVisitors.DoubleClick
        Try
            ' A double-click opens the service order when the user may open one (FillForm ties the
            ' button's visibility to that permission); otherwise it checks in the row if
            ' SetButtons has enabled check-in.
            If btnOpen.Visible Then
                OpenServiceOrder(dgvVisitors)
            ElseIf btnCheckIn.Enabled Then
                CheckIn(dgvVisitors)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnGroupsOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupsOpen.Click, dgvGroupVisitors.DoubleClick
        Try
            If btnGroupsOpen.Visible Then
                OpenServiceOrder(dgvGroupVisitors)
            ElseIf btnGroupVisitorCheckIn.Enabled Then
                CheckIn(dgvGroupVisitors)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the label follows the new view type, SetBuildingProperties refreshes
    ''' strCities, and only then does FillList query with the new city filter.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        SetBuildingLabel()
        SetBuildingProperties(CInt(cboBuilding.SelectedValue))
        FillList()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Try
            If tabItems.SelectedTab Is tabVisitors Then
                PrintList("Visitors", dgvVisitors)
            Else
                PrintList("Visitors", dgvGroupVisitors)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCheckIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckIn.Click
        CheckIn(dgvVisitors)
    End Sub

    Private Sub btnGroupVisitorCheckIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupVisitorCheckIn.Click
        CheckIn(dgvGroupVisitors)
    End Sub
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        EmailGroup(dgvVisitors)
    End Sub
    Private Sub btnGroupsEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupsEmail.Click
        EmailGroup(dgvGroups)
    End Sub
    Private Sub dgvVisitors_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvGroupVisitors.SelectionChanged, dgvVisitors.SelectionChanged
        SetButtons(CType(sender, DataGridView))
    End Sub

    ''' <summary>
    ''' Undo acts on the grid of the active tab; CheckIn then combines the undo flag with intMode to
    ''' choose between undoing a check-in and undoing a check-out.
    ''' </summary>
    Private Sub mnuUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUndo.Click
        Try
            If tabItems.SelectedTab Is tabVisitors Then
                CheckIn(dgvVisitors, True)
            ElseIf tabItems.SelectedTab Is tabGroups Then
                CheckIn(dgvGroupVisitors, True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each group selection reloads the visitor grid below it and expands or collapses its panel.
    ''' </summary>
    Private Sub dgvGroups_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvGroups.SelectionChanged
        FillGroupVisitors()
    End Sub

    Private Sub btnPrintBadge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintBadge.Click
        PrintBadge(dgvVisitors)
    End Sub

    Private Sub btnGroupVisitorsPrintBadge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupVisitorsPrintBadge.Click
        PrintBadge(dgvGroupVisitors)
    End Sub

    Private Sub btnNewVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewVisitor.Click
        AddNewVisitor()
    End Sub

    Private Sub calStartDate_DateValidated() Handles calStartDate.DateValidated
        SetStartEndDates()
    End Sub

    Private Sub btnPrintVisitors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintVisitors.Click
        PrintList("Visitors", dgvVisitors)
    End Sub

    Private Sub btnPrintGroupVisitors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintGroupVisitors.Click
        PrintList("Visitors", dgvGroupVisitors)
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        SelectAll(dgvVisitors, True)
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        SelectAll(dgvVisitors, False)
    End Sub

    Private Sub btnGroupVisitorsUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupVisitorsUnselectAll.Click
        SelectAll(dgvGroupVisitors, True)
    End Sub

    Private Sub btnGroupVisitorsSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupVisitorsSelectAll.Click
        SelectAll(dgvGroupVisitors, False)
    End Sub

    ''' <summary>
    ''' Used when the form is opened from the dashboard: the given building and date replace the
    ''' user's defaults, and the row for sodId is selected after the first load.
    ''' </summary>
    Public Sub New(ByVal startDate As Date, ByVal buildingId As Integer, ByVal sodId As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        dteStartDate = startDate
        intBuildingID = buildingId
        intSODID = sodId
        VisitorFromDashboard = True
    End Sub


    Private Sub FillForm()
        Try
            calStartDate.DateFormat = TELLERAUser.FormatDateShort
            calEndDate.DateFormat = TELLERAUser.FormatDateShort

            lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
            ' Correct to show setting for title
            tabGroups.Text = TELLERASettings.GroupTitlePlural
            dgvVisitors.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvGroupVisitors.DateFormat = TELLERAUser.FormatDateShortPlusDay

            ' The combo starts with the list that matches the user's default view type. All three
            ' lists are then assigned separately so the control can switch between buildings,
            ' areas and views.
            Select Case TELLERAUser.DefaultBuildingType
                Case BuildingViewType.ByArea
                    cboBuilding.DataSource = List.Areas(TELLERAUser.ID, True)
                Case BuildingViewType.ByBuilding
                    cboBuilding.DataSource = List.Buildings(True, True, TELLERAUser.ID)
                Case BuildingViewType.ByView
                    cboBuilding.DataSource = List.Views(False, TELLERAUser.ID, False, True)
            End Select
            cboBuilding.Buildings = List.Buildings(True, True, TELLERAUser.ID)
            cboBuilding.Areas = List.Areas(TELLERAUser.ID, True)
            cboBuilding.Views = List.Views(False, TELLERAUser.ID, False, True)
            ' For an Integer, Nothing compares as 0, so this branch runs only when the dashboard
            ' constructor passed a nonzero service order ID; the combo is forced into building
            ' mode so intBuildingID can be selected.
            If intSODID <> Nothing Then
                cboBuilding.BuildingViewType = BuildingViewType.ByBuilding
                cboBuilding.SelectedValue = intBuildingID
                SetBuildingLabel()
                SetBuildingProperties(CInt(cboBuilding.SelectedValue))
                calStartDate.DateSelected = dteStartDate
                calEndDate.DateSelected = dteStartDate
            Else
                ' Normal opening: the user's default view type and building, with start and end
                ' both set to today's offset date.
                cboBuilding.BuildingViewType = TELLERAUser.DefaultBuildingType
                cboBuilding.SelectedValue = TELLERAUser.DefaultBuildingID
                SetBuildingLabel()
                SetBuildingProperties(CInt(cboBuilding.SelectedValue))
                calStartDate.DateSelected = TELLERA.Common.Functions.GetTodayOffSet()
                calEndDate.DateSelected = TELLERA.Common.Functions.GetTodayOffSet()
            End If
            dgvVisitors.TimeFormat = TELLERAUser.FormatTime
            dgvGroupVisitors.TimeFormat = TELLERAUser.FormatTime
            ' Open buttons are hidden rather than disabled when permission is missing;
            ' btnOpen_Click and OpenServiceOrder test Visible for that reason.
            btnOpen.Visible = TELLERAUser.SecurityAccess(SecurityProcess.ServiceOrdersAllowServiceOrderOpen)
            btnGroupsOpen.Visible = TELLERAUser.SecurityAccess(SecurityProcess.ServiceOrdersAllowServiceOrderOpen)
            ' Badge printing is only enabled when TELLERA.Badge.dll sits in the startup folder.
            blnBadgeDLL = IO.File.Exists(Application.StartupPath & "\TELLERA.Badge.dll")
            btnPrintBadge.Enabled = blnBadgeDLL
            btnGroupVisitorsPrintBadge.Enabled = blnBadgeDLL
            ' Passes True only for a normal opening, so the initial query uses the fixed
            ' placeholder patterns. A dashboard opening passes False and takes the full search
            ' path that selects intSODID.
            FillList(intSODID = Nothing)
            ' Without the group deployment licence the groups tab is removed, the badge button is
            ' hidden, and the Open button moves up into its place on the visitors tab.
            If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ServiceDeliveryGroupDeployment) Then
                If tabItems.TabPages.Contains(tabGroups) Then
                    tabItems.TabPages.Remove(tabGroups)
                End If
                btnPrintBadge.Visible = False
                btnOpen.Top = btnPrintBadge.Top
                tabItems.SelectedTab = tabVisitors
            ElseIf intSODID = Nothing AndAlso TELLERAUser.VisitorGroupLookup Then
                tabItems.SelectedTab = tabGroups
            End If
            ' This fixes the Second instance of Visitor opening(After used Dashboard button).
            intSODID = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the start date is validated. It returns False when the start date is Date.MinValue
    ''' or the literal 1900 date, and it keeps the end date no earlier than the start date.
    ''' </summary>
    Private Function SetStartEndDates() As Boolean
        Try
            If Not DesignMode Then
                If calStartDate.DateSelected = Date.MinValue OrElse calStartDate.DateSelected = #1/2/1900# Then
                    Return False
                End If
                ' An empty end date takes the start date, giving a single-day range.
                If calEndDate.DateSelected = Date.MinValue OrElse calEndDate.DateSelected = #1/2/1900# Then
                    calEndDate.DateSelected = calStartDate.DateSelected
                End If
                ' Example: start 10 May and end 8 May sets end to 10 May. An end date after the
                ' start date is left alone.
                If calStartDate.DateSelected <> Date.MinValue AndAlso calEndDate.DateSelected <> Date.MinValue AndAlso calEndDate.DateSelected < calStartDate.DateSelected Then
                    calEndDate.DateSelected = calStartDate.DateSelected
                End If
            End If
            Return True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    Private Sub FillList()
        FillList(False)
    End Sub

    Private Sub FillList(ByVal blnInitialize As Boolean)
        Try
            ' Both dates are required because each query adds 1439 minutes to the end date. The
            ' throw uses TELLERAException as inner exception, and ErrorHandler below receives it.
            If calStartDate.DateSelected = Date.MinValue Then
                calStartDate.Focus()
                Throw New Exception("Start Date is required.", TELLERAException)
            End If
            If calEndDate.DateSelected = Date.MinValue Then
                calEndDate.Focus()
                Throw New Exception("End Date is required.", TELLERAException)
            End If
            ' The initial load fills both grids at once using the fixed placeholder pattern for
            ' every search text; later loads query only the active tab.
            If blnInitialize Then
                SetVisitors(dgvVisitors, List.Visitors(calStartDate.DateSelected, calEndDate.DateSelected.AddMinutes(1439), "zxqzxqzxq", "zxqzxqzxq", CInt(cboBuilding.SelectedValue), cboBuilding.BuildingViewType, TELLERAUser.ID))
                SetGroups(List.VisitorGroups("zxqzxqzxq", strCities))
            Else
                ' While a dashboard service order ID is pending, the visitors tab is forced so its
                ' row can be selected below.
                If intSODID <> Nothing Then
                    tabItems.SelectedTab = tabVisitors
                End If
                ' Only the visible tab is queried; the hidden tab keeps its earlier data until the
                ' user runs Display or switches tabs after blnRefreshVisitors has been set.
                If tabItems.SelectedTab Is tabVisitors Then
                    SetVisitors(dgvVisitors, List.Visitors(calStartDate.DateSelected, calEndDate.DateSelected.AddMinutes(1439), "%" & txtVisitor.Text.Replace("*", "%") & "%", "%" & txtGroup.Text.Replace("*", "%") & "%", CInt(cboBuilding.SelectedValue), cboBuilding.BuildingViewType, TELLERAUser.ID))
                    If intSODID <> Nothing Then
                        dgvVisitors.SelectItem(intSODID)
                    End If
                ElseIf tabItems.SelectedTab Is tabGroups Then
                    ' The group list depends on the group search text and on strCities, not on the
                    ' date range or the visitor search text.
                    SetGroups(List.VisitorGroups("%" & txtGroup.Text.Replace("*", "%") & "%", strCities))
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillGroupVisitors()
        Dim intGroupID As Integer
        Try
            ' With no group row selected, intGroupID stays 0, and the visitors overload that takes
            ' a group ID is called with 0.
            If Not dgvGroups.RowSelected Is Nothing Then
                intGroupID = CInt(dgvGroups.RowSelected.Cells("ID").Value)
            End If
            SetVisitors(dgvGroupVisitors, List.Visitors(calStartDate.DateSelected, calEndDate.DateSelected.AddMinutes(1439), intGroupID, CInt(cboBuilding.SelectedValue), cboBuilding.BuildingViewType, TELLERAUser.ID))
            ' The lower panel is shown only when a group row is selected (ID nonzero).
            splGroups.Panel2Collapsed = intGroupID = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetGroups(ByVal dvw As DataView)
        Try
            ' Reloading groups clears the group selection, so the visitor panel is collapsed until
            ' dgvGroups_SelectionChanged fills it again.
            splGroups.Panel2Collapsed = True
            dgvGroups.DataSource = dvw
            dgvGroups.Columns(0).HeaderText = TELLERASettings.GroupTitleSingular
            dgvGroups.Columns(1).HeaderText = TELLERASettings.GroupTitleSingular & " Type"
            ' ColumnsSaved is a grid property; auto-sizing runs only when it is False, so saved
            ' column widths are not overwritten.
            If Not dgvGroups.ColumnsSaved Then
                dgvGroups.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvGroups.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both visitor grids. It rewrites the two time columns through ConvertAuditDate,
    ''' adds row filters from the check boxes, binds the view, then relabels columns by position,
    ''' which depends on the column order that List.Visitors returns.
    ''' </summary>
    Private Sub SetVisitors(ByVal dgv As DataGridView, ByVal dvw As DataView)
        Dim drv As DataRowView
        Try
            ' Times are converted in place in the bound data before binding; null times stay null,
            ' and the filter and SetButtons rely on that.
            For Each drv In dvw
                If Not IsNull(drv("Check In Time")) Then
                    drv("Check In Time") = ConvertAuditDate(CDate(drv("Check In Time")))
                End If
                If Not IsNull(drv("Check Out Time")) Then
                    drv("Check Out Time") = ConvertAuditDate(CDate(drv("Check Out Time")))
                End If
            Next
            ' Unless "include checked in" is ticked, only rows without a check-in time remain.
            ' When it is ticked, the view's existing RowFilter is kept.
            If Not chkIncludeCheckedIn.Checked Then
                dvw.RowFilter = "[Check In Time] Is Null"
            End If
            ' Rows with StatusTypeID -12 are hidden unless Show Cancelled is ticked. The condition
            ' is appended with AND when the check-in filter is already set, giving "[Check In
            ' Time] Is Null AND StatusTypeID <> -12".
            If Not chkShowCancelled.Checked Then
                If dvw.RowFilter = String.Empty Then
                    dvw.RowFilter = "StatusTypeID <> " & -12
                Else
                    dvw.RowFilter &= " AND StatusTypeID <> " & -12
                End If
            End If

            dgv.DataSource = dvw
            ' The count is read after binding, so it reflects the filtered rows: seven visible
            ' rows give the header "Date (7)".
            dgv.Columns(0).HeaderText = "Date (" & dgv.Rows.Count & ")"
            dgv.Columns(1).HeaderText = TELLERASettings.SODAttendeeName
            dgv.Columns(2).HeaderText = TELLERASettings.SODAttendeeCompanyName
            dgv.Columns(3).HeaderText = TELLERASettings.SODAttendeeVisitor
            dgv.Columns(4).HeaderText = TELLERASettings.GroupTitleSingular
            dgv.Columns(8).HeaderText = TELLERASettings.BuildingTitleSingular
            dgv.Columns(9).HeaderText = TELLERASettings.RoomTitleSingular
            If Not dgv.ColumnsSaved Then
                dgv.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgv.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgv.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgv.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetBuildingLabel()
        Try
            Select Case cboBuilding.BuildingViewType
                Case BuildingViewType.ByArea
                    lblBuilding.Text = TELLERASettings.AreaTitleSingular & ":"
                Case BuildingViewType.ByBuilding
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
                Case BuildingViewType.ByView
                    lblBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the check, print, open and email controls for the given grid. The check and undo
    ''' controls are enabled only when every selected row passes the access checks and all rows
    ''' share the first row's check-in mode.
    ''' </summary>
    Private Sub SetButtons(ByVal dgv As DataGridView)
        Dim stcFirstRow As Boolean
        Dim stcCurrentRow As Boolean
        Dim dgvr As DataGridViewRow
        ' The local btnOpen hides the form field of the same name; Me.btnOpen is used for the
        ' field.
        Dim btnCheck, btnPrint, btnOpen As Button
        Dim mdeCurrent, mdeFirst As CheckInMode

        Try
            stcFirstRow = True
            btnCheck = Nothing
            btnPrint = Nothing
            btnOpen = Nothing
            If dgv Is dgvVisitors Then
                btnCheck = btnCheckIn
                btnPrint = btnPrintBadge
                btnOpen = Me.btnOpen
            ElseIf dgv Is dgvGroupVisitors Then
                btnCheck = btnGroupVisitorCheckIn
                btnPrint = btnGroupVisitorsPrintBadge
                btnOpen = btnGroupsOpen
            End If
            'if more than 1 row selected disable print badge
            btnPrint.Enabled = blnBadgeDLL AndAlso dgv.SelectedRows.Count = 1
            btnOpen.Enabled = dgv.SelectedRows.Count = 1
            ' The email buttons follow their own grids, whichever grid raised the event:
            ' dgvVisitors for the visitor email button and dgvGroups for the group email button.
            btnEmail.Enabled = dgvVisitors.SelectedRows.Count = 1
            btnGroupsEmail.Enabled = dgvGroups.SelectedRows.Count = 1
            ' With nothing selected, mdeFirst keeps its default of CheckIn and stcCurrentRow is
            ' True, so Check In is enabled; CheckIn then reports that a row must be selected.
            If dgv.SelectedRows.Count = 0 Then
                stcCurrentRow = True
                mdeCurrent = CheckInMode.CheckIn
            Else
                For Each dgvr In dgv.SelectedRows
                    ' A row qualifies when its booking date is not locked, category access is
                    ' nonzero and the user has the check-in/out permission. When
                    ' CascadeBookingLock is on, room and status access must also be nonzero,
                    ' because AndAlso binds tighter than OrElse.
                    stcCurrentRow = Not DateIsLocked(CDate(dgvr.Cells("TimeBookingStart").Value)) AndAlso dgvr.Cells("CategoryAccess").Value <> 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.RoomBookingsAllowCheckInOut) AndAlso (Not TELLERASettings.CascadeBookingLock OrElse dgvr.Cells("RoomAccess").Value <> 0 AndAlso dgvr.Cells("StatusAccess").Value <> 0)
                    ' The first row sets the mode that every other selected row is compared
                    ' against.
                    If stcFirstRow Then
                        stcFirstRow = False
                        If IsNull(dgvr.Cells("Check In Time").Value) Then
                            mdeFirst = CheckInMode.CheckIn
                        ElseIf IsNull(dgvr.Cells("Check Out Time").Value) Then
                            mdeFirst = CheckInMode.CheckOutOrUndoCheckIn
                        Else
                            mdeFirst = CheckInMode.UndoCheckOut
                        End If
                    Else
                        If IsNull(dgvr.Cells("Check In Time").Value) Then
                            mdeCurrent = CheckInMode.CheckIn
                        ElseIf IsNull(dgvr.Cells("Check Out Time").Value) Then
                            mdeCurrent = CheckInMode.CheckOutOrUndoCheckIn
                        Else
                            mdeCurrent = CheckInMode.UndoCheckOut
                        End If
                        ' Mixed selections are refused: a checked-in row selected together with a
                        ' not-yet-checked-in row disables the action.
                        If mdeCurrent <> mdeFirst Then
                            stcCurrentRow = False
                        End If
                    End If
                    ' stcCurrentRow is recomputed for each row, so the loop must stop at the first
                    ' failing row; otherwise a later passing row would re-enable the buttons.
                    If stcCurrentRow = False Then
                        Exit For
                    End If
                Next
            End If
            ' Stored in the field so that CheckIn, called later, sends the flags for the mode
            ' shown on the buttons.
            intMode = mdeFirst
            Select Case intMode
                Case CheckInMode.CheckIn
                    mnuUndo.Text = "&Undo Check In"
                    btnCheck.Text = "Chec&k In"
                    mnuUndo.Enabled = False
                    btnCheck.Enabled = stcCurrentRow
                Case CheckInMode.CheckOutOrUndoCheckIn
                    mnuUndo.Text = "&Undo Check In"
                    btnCheck.Text = "Chec&k Out"
                    mnuUndo.Enabled = stcCurrentRow
                    btnCheck.Enabled = stcCurrentRow
                ' For a fully checked-out row only undo is offered, and the check button is
                ' disabled.
                Case CheckInMode.UndoCheckOut
                    mnuUndo.Text = "&Undo Check Out"
                    btnCheck.Text = "Chec&k In"
                    mnuUndo.Enabled = stcCurrentRow
                    btnCheck.Enabled = False
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub CheckIn(ByVal dgv As DataGridView)
        CheckIn(dgv, False)
    End Sub

    ''' <summary>
    ''' Runs the check-in stored procedure once per selected row with flags derived from intMode and
    ''' blnUndo. It then refreshes the grid, reselects the same rows and, for a fresh check-in,
    ''' prints a badge.
    ''' </summary>
    Private Sub CheckIn(ByVal dgv As DataGridView, ByVal blnUndo As Boolean)
        Dim DAC As DataAccessComponent
        Dim spcParameters As SqlClient.SqlParameterCollection
        Dim lstIDs As List(Of Integer)
        Dim dgvr As DataGridViewRow
        Dim intID As Integer
        Dim mdeAction As CheckInMode

        Try
            If dgv.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            ' intMode is copied first because the refresh and reselection below raise
            ' SelectionChanged, and SetButtons then overwrites intMode before the badge decision
            ' is made.
            mdeAction = intMode
            DAC = New DataAccessComponent
            spcParameters = DAC.ParameterCollection
            lstIDs = New List(Of Integer)
            ' The parameter collection is cleared for each row so one DataAccessComponent can run
            ' one call per selected visitor.
            For Each dgvr In dgv.SelectedRows
                lstIDs.Add(CInt(dgvr.Cells("ID").Value))
                spcParameters.Clear()
                spcParameters.Add("@ID", SqlDbType.Int).Value = dgvr.Cells("ID").Value
                spcParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                spcParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                spcParameters.Add("@UndoCheckIn", SqlDbType.Bit).Value = blnUndo
                ' Flag trace: mode CheckIn gives 0 (check in). CheckOutOrUndoCheckIn gives 1
                ' without undo (check out) and 0 with undo (undo check in). UndoCheckOut always
                ' gives 1, which together with @UndoCheckIn undoes the check-out.
                spcParameters.Add("@CheckOut", SqlDbType.Bit).Value = intMode <> CheckInMode.CheckIn AndAlso (intMode <> CheckInMode.CheckOutOrUndoCheckIn OrElse Not blnUndo)
                DAC.Execute("tellera_RES_CheckInAttendee", spcParameters)
            Next
            DAC.Dispose()
            DAC = Nothing
            spcParameters = Nothing
            ' After a change from the group grid, only that grid is reloaded now; the main list is
            ' marked for reload on the next tab change.
            If dgv Is dgvVisitors Then
                FillList()
            ElseIf dgv Is dgvGroupVisitors Then
                FillGroupVisitors()
                blnRefreshVisitors = True
            End If
            ' Reselect all previously selected rows after check-in
            For Each intID In lstIDs
                dgv.SelectItem(intID)
            Next
            ' A badge is printed only after a forward check-in. PrintBadge uses the grid's current
            ' RowSelected, not every selected row.
            If mdeAction = CheckInMode.CheckIn AndAlso Not blnUndo Then
                PrintBadge(dgv)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected visitor's reservation, booking and service order in a non-modal
    ''' frmNavigator under the same MDI parent. It exits quietly when the grid's Open button is
    ''' hidden, which means the user lacks permission.
    ''' </summary>
    Private Sub OpenServiceOrder(ByVal dgv As DataGridView)
        Dim dgvr As DataGridViewRow
        Try
            If dgv Is dgvVisitors Then
                If Not btnOpen.Visible Then
                    Exit Sub
                End If
            ElseIf dgv Is dgvGroupVisitors Then
                If Not btnGroupsOpen.Visible Then
                    Exit Sub
                End If
            End If
            If dgv.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            dgvr = dgv.RowSelected
            Dim frmNav = New frmNavigator(CInt(dgvr.Cells("ReservationID").Value), CInt(dgvr.Cells("BookingID").Value), CInt(dgvr.Cells("ServiceOrderID").Value)) With {.MdiParent = Me.MdiParent}
            frmNav.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the badge for the selected row through the MDI parent, which must be a BaseForm for
    ''' the cast to succeed. It returns without action only when both badge buttons are hidden.
    ''' </summary>
    Private Sub PrintBadge(ByVal dgv As DataGridView)
        Dim dgvr As DataGridViewRow
        Try
            If Not btnPrintBadge.Visible AndAlso Not btnGroupVisitorsPrintBadge.Visible Then
                Exit Sub
            End If
            dgvr = dgv.RowSelected
            If dgvr Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            CType(MdiParent, BaseForm).OpenTELLERABadge(CInt(dgvr.Cells("ID").Value))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the building's properties and rebuilds strCities, but only when the building ID
    ''' differs from the last one loaded or nothing is cached yet; the Static stcBuildingID
    ''' remembers the last ID for this form.
    ''' </summary>
    Private Sub SetBuildingProperties(ByVal BuildingID As Integer)
        Dim DAC As DataAccessComponent
        Dim spc As SqlClient.SqlParameterCollection
        Static stcBuildingID As Integer
        Dim drv As DataRowView

        Try
            If BuildingID <> stcBuildingID OrElse dvwBuildingProperties Is Nothing Then
                stcBuildingID = BuildingID
                DAC = New DataAccessComponent
                spc = DAC.ParameterCollection
                spc.Add("@BuildingID", SqlDbType.Int).Value = stcBuildingID
                dvwBuildingProperties = DAC.Retrieve("tellera_RES_VisitorBuildingProperties", "Description", spc)
                DAC.Dispose()
                DAC = Nothing
                spc = Nothing
                ' Blank and null Cities values are skipped: rows "Leeds", null and "York" give
                ' "Leeds,York".
                strCities = String.Empty
                For Each drv In dvwBuildingProperties
                    If Nz(drv("Cities"), String.Empty) <> String.Empty Then
                        If strCities = String.Empty Then
                            strCities = CStr(drv("Cities"))
                        Else
                            strCities &= "," & drv("Cities")
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a selected group. It shows the new-visitor dialog seeded with the current combo value,
    ''' adds the visitor through the stored procedure with the start date, and reads the new service
    ''' order ID from the output parameter.
    ''' </summary>
    Private Sub AddNewVisitor()
        Dim frmNew As frmVisitors_NewVisitor
        Dim dgvr As DataGridViewRow
        Dim dac As DataAccessComponent
        Dim prm As SqlClient.SqlParameterCollection
        Dim pr As SqlClient.SqlParameter
        Dim intVisitorID As Integer

        Try
            dgvr = dgvGroups.RowSelected
            If dgvr Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            Cursor = Cursors.WaitCursor
            frmNew = New frmVisitors_NewVisitor(CInt(cboBuilding.SelectedValue))
            ' When the dialog is cancelled, intVisitorID stays 0; the group grid is still
            ' reloaded, but no badge is printed.
            If frmNew.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                dac = New DataAccessComponent
                prm = dac.ParameterCollection
                ' The output parameter is also passed as the third argument to Execute, and its
                ' Value is read once the call returns.
                pr = prm.Add("@NewSODID", SqlDbType.Int)
                pr.Direction = ParameterDirection.Output
                prm.Add("@GroupID", SqlDbType.Int).Value = dgvr.Cells("ID").Value
                prm.Add("@BuildingID", SqlDbType.Int).Value = frmNew.BuildingID
                prm.Add("@Date", SqlDbType.DateTime).Value = calStartDate.DateSelected
                prm.Add("@Name", SqlDbType.NVarChar).Value = frmNew.VisitorName
                prm.Add("@CompanyName", SqlDbType.NVarChar).Value = frmNew.VisitorCompanyName
                prm.Add("@EmailAddress", SqlDbType.NVarChar).Value = frmNew.VisitorEmailAddress
                prm.Add("@Phone", SqlDbType.NVarChar).Value = frmNew.VisitorPhone
                prm.Add("@Notes", SqlDbType.NVarChar).Value = frmNew.VisitorNotes
                prm.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                dac.Execute("tellera_RES_AddNewVisitor", prm, pr)
                intVisitorID = CInt(pr.Value)
            End If
            FillGroupVisitors()
            ' The new visitor also belongs in the main list, so the main grid is reloaded on the
            ' next tab change.
            blnRefreshVisitors = True
            dgvGroupVisitors.SelectItem(intVisitorID)
            ' The check reads whether the badge library is present.
            If intVisitorID <> 0 AndAlso blnBadgeDLL Then
                PrintBadge(dgvGroupVisitors)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' dac and frmNew are tested for Nothing because an early throw or a cancelled dialog
            ' leaves dac unassigned.
            Cursor = Cursors.Default
            If dac IsNot Nothing Then dac.Dispose()
            If frmNew IsNot Nothing Then frmNew.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' blnUnselect True clears the selection and False selects every row; the resulting
    ''' SelectionChanged event lets SetButtons re-evaluate the buttons.
    ''' </summary>
    Private Sub SelectAll(ByVal dgv As System.Windows.Forms.DataGridView, ByVal blnUnselect As Boolean)
        Try
            If blnUnselect Then
                dgv.ClearSelection()
            Else
                dgv.SelectAll()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the EmailAddress cell of the grid's RowSelected, so for dgvGroups the group row needs
    ''' that column. It refuses blank addresses and hands the address to the MDI parent's OpenEmail.
    ''' </summary>
    Private Sub EmailGroup(ByVal dgv As DataGridView)
        Dim dgvr As DataGridViewRow

        Try
            If dgv.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            dgvr = dgv.RowSelected
            If Nz(dgvr.Cells("EmailAddress").Value, String.Empty) = String.Empty Then
                Throw New Exception("Email Address is missing.", TELLERAException)
            End If
            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).OpenEmail(CStr(dgvr.Cells("EmailAddress").Value))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
