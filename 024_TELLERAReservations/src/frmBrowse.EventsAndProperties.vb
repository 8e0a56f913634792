' Event handlers and properties of the browse form. Filter inputs (date and time pickers, text
' boxes, combos and menu checks) first check or adjust their own values and then call
' SetFilterSimple to rebuild the filter. The result grid's events drive SetControls, row colouring
' and footer alignment. On closing, the form writes its menu states and browse mode back onto
' TELLERAUser, saves favorites and saved filters, and saves the grid layout if blnSaveGridView is
' set. The properties only store values into fields that these handlers read, such as the
' calendar, billing and academic mode flags.
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.Common.Data
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Outlook
Imports TELLERA.Reports
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.LocalData.LocalFacade

Imports TELLERA.QueryRequestDtos
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports TELLERA.Common.LocalData
Imports DevExpress.XtraPrinting
Imports MenuItem = System.Windows.Forms.MenuItem

Partial Public Class frmBrowse : Inherits GenericForm
    ''' <summary>
    ''' Starts False and is set once on the first Activated event; nothing in this file resets it.
    ''' </summary>
    Private blnFirstActivationDone As Boolean
    ''' <summary>
    ''' Backing field for Published, which EnableOpenButton reads in academic mode to pick the
    ''' security process.
    ''' </summary>
    Private _Published As Boolean
#Region "Methods (not including events)"
#Region "Common Events"
    ''' <summary>
    ''' SetTimes runs before SetFilterSimple, so the filter is rebuilt from the time state SetTimes
    ''' leaves; the quick-mode handler below uses the same order.
    ''' </summary>
    Private Sub chkUseSpecificTimes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUseSpecificTimes.CheckedChanged
        SetTimes()
        SetFilterSimple()
    End Sub
    Private Sub chkUseSpecificTimesQuick_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUseSpecificTimesQuick.CheckedChanged
        SetTimes()
        SetFilterSimple()
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
    Private Sub btnGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetData.Click
        GetDataClick()
    End Sub
    ''' <summary>
    ''' Clearing blnGetData makes RetrieveData report False from here on. The grid layout is saved
    ''' only when a browse type was shown (intPreviousBrowseType is not NotSet) and blnSaveGridView
    ''' was raised, which gvData_ColumnPositionChanged does.
    ''' </summary>
    Private Sub frmBrowse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            blnGetData = False
            blnClosing = True
            If intPreviousBrowseType <> BrowseType.NotSet Then
                If blnSaveGridView Then TELLERAGridSettings.Save(Me, Me.gvData, String.Empty, intPreviousBrowseType, 0)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub frmBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Without settings the form is left unfilled rather than failing inside FillForm.
            If TELLERASettings Is Nothing Then Exit Sub
            FillForm()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike its quick-mode counterpart, this start-date handler does not compare against the end
    ''' date; SetDates runs first, then times, then the filter text.
    ''' </summary>
    Private Sub calDateStart_DateValidated() Handles calDateStart.DateValidated
        Try
            SetDates()
            SetSpecificTimes()
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub calDateEnd_DateValidated() Handles calDateEnd.DateValidated
        Try
            ' Date.MinValue counts as an empty end date and skips the check. For example, start
            ' 3/10 and end 3/5 shows the message, sets the end to 3/10 and moves selection back to
            ' the end picker. The filter is still rebuilt afterwards.
            If calDateEnd.DateSelected < calDateStart.DateSelected AndAlso calDateEnd.DateSelected <> Date.MinValue Then
                MessageBox.Show("End Date cannot be earlier than Start Date.", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                calDateEnd.DateSelected = calDateStart.DateSelected
                Me.SelectControl(calDateEnd)
            End If
            SetSpecificTimes()
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub calDateStartQuick_DateValidated() Handles calDateStartQuick.DateValidated
        Try
            ' An empty end date (MinValue or 1/1/1900) is filled with the start date, giving a
            ' one-day range. Otherwise a start later than the end is pulled back. For example, end
            ' 3/5 and start 3/10 set the start to 3/5.
            If calDateEndQuick.DateSelected = Date.MinValue OrElse calDateEndQuick.DateSelected = #1/1/1900# Then
                calDateEndQuick.DateSelected = calDateStartQuick.DateSelected
            Else
                If calDateEndQuick.DateSelected < calDateStartQuick.DateSelected Then
                    MessageBox.Show("Start Date cannot be later than End Date.", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                    calDateStartQuick.DateSelected = calDateEndQuick.DateSelected

                    Me.SelectControl(calDateStartQuick)
                End If
            End If
            SetSpecificTimes()
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub calDateEndQuick_DateValidated() Handles calDateEndQuick.DateValidated
        Try
            ' Same rule as the standard end-date handler, except that focus is set with Focus
            ' instead of SelectControl.
            If calDateEndQuick.DateSelected < calDateStartQuick.DateSelected AndAlso calDateEndQuick.DateSelected <> Date.MinValue Then
                MessageBox.Show("End Date cannot be earlier than Start Date", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                calDateEndQuick.DateSelected = calDateStartQuick.DateSelected
                calDateEndQuick.Focus()
            End If
            SetSpecificTimes()
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub timEndingTime_Updated() Handles timEndingTime.Updated, timStartingTime.Updated
        Try
            ' One handler serves both time pickers. Times are compared only when an end time is
            ' set and the end date is not after the start date. For example, 3/10 14:00 to 3/10
            ' 09:00 clears the end time to MinValue, while an end date of 3/11 skips the
            ' comparison.
            If Not timEndingTime.TimeSelected = Date.MinValue AndAlso calDateEnd.DateSelected <= calDateStart.DateSelected AndAlso timEndingTime.TimeSelected < timStartingTime.TimeSelected Then
                MessageBox.Show("End Time cannot be earlier than Start Time", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                timEndingTime.TimeSelected = Date.MinValue
                timEndingTime.Focus()
            End If
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub timEndingTimeQuick_Updated() Handles timEndingTimeQuick.Updated, timStartingTimeQuick.Updated
        Try
            ' Quick-mode copy of the time check above, using the quick date and time pickers.
            If Not timEndingTimeQuick.TimeSelected = Date.MinValue AndAlso calDateEndQuick.DateSelected <= calDateStartQuick.DateSelected AndAlso timEndingTimeQuick.TimeSelected < timStartingTimeQuick.TimeSelected Then
                MessageBox.Show("End Time cannot be earlier than Start Time", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                timEndingTimeQuick.TimeSelected = Date.MinValue
                timEndingTimeQuick.Focus()
            End If
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub txtEventName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContact.TextChanged, txtGroup.TextChanged, txtEventName.TextChanged
        SetFilterSimple()
    End Sub
    Protected Overridable Sub mcbBrowse_Updated() Handles mcbBrowse.Updated
        Try
            ' InitializeFilter runs first so that the Case Else branch below reads OpenInNavigator
            ' from the filter built for the new browse type. Data is fetched again only when the
            ' results tab is showing and the grid was already bound.
            InitializeFilter()
            If tabBrowse.SelectedTab Is tabResults AndAlso Not dgvResults.DataSource Is Nothing Then GetData()

            Select Case CType(mcbBrowse.SelectedValue, BrowseType)
                Case BrowseType.Organizations, BrowseType.Groups, BrowseType.Resources
                    ' Attaching ctxPrint makes mnuPrint_Click skip direct printing, so the context
                    ' menu items choose between the list and the service orders.
                    mnuPrint.ContextMenu = Nothing
                Case BrowseType.Services
                    mnuPrint.ContextMenu = ctxPrint
                Case Else
                    If objFilter.OpenInNavigator = BrowseFilter.OpenNavigatorMode.ServiceOrder Then
                        mnuPrint.ContextMenu = ctxPrint
                    Else
                        mnuPrint.ContextMenu = Nothing
                    End If
            End Select

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking a filter row removes it in the same way as the Remove button.
    ''' </summary>
    Protected Overridable Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click, dgvFilter.DoubleClick
        RemoveFilter()
    End Sub
    Private Sub mnuBookingStartsOrEnds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBookingStarts.Click, mnuBookingStartsOrEnds.Click
        ' The two items behave as a radio pair: the clicked one is checked and the other cleared.
        ' Only choosing mnuBookingStarts raises blnResetBookingStartsOrEnds, and this handler
        ' never lowers it.
        Dim mnuSender As MenuItem = CType(sender, MenuItem)
        mnuSender.Checked = True
        If sender Is mnuBookingStarts Then
            mnuBookingStartsOrEnds.Checked = False
            blnResetBookingStartsOrEnds = True
        ElseIf sender Is mnuBookingStartsOrEnds Then
            mnuBookingStarts.Checked = False
        End If
        SetFilterSimple()
    End Sub
    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUnlimited.Click, mnu1000.Click, mnu500.Click, mnu250.Click, mnu100.Click
        Dim mnuSender As MenuItem = CType(sender, MenuItem)
        mnuSender.Checked = True
        ' Unlimited is stored as 0. The other items parse their own menu text, so "250" gives 250,
        ' and a non-numeric caption would make CInt throw.
        If mnuSender Is mnuUnlimited Then
            objFilter.NumberOfRecords = 0
        Else
            objFilter.NumberOfRecords = CInt(mnuSender.Text)
        End If
        ' Every sibling in the parent menu is cast to MenuItem and unchecked, leaving the clicked
        ' item as the only one checked.
        For Each obj As Object In mnuSender.Parent.MenuItems
            Dim mnu As MenuItem = CType(obj, MenuItem)
            If Not mnu Is mnuSender Then mnu.Checked = False
        Next
    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        EditItem()
    End Sub
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvResults.DoubleClick
        OpenItem()
    End Sub
    Private Sub mnuExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExport.Click
        ExportData()
    End Sub
    Private Sub frmBrowse_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' The blnFirstActivationDone flag makes the grid-clearing and alignment run only on the first activation.
            ' Later activations only move focus.
            If Not blnFirstActivationDone Then
                blnFirstActivationDone = True
                Me.dgvFields.ClearSelection()
                Me.dgvFavorites.ClearSelection()
                Me.dgvSavedFilters.ClearSelection()
                Me.AlignControls()
            End If
            'when activated from spawned browse
            If tabBrowse.SelectedTab Is tabFilter Then calDateStart.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub frmBrowse_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' save the browse number of records
            If Not blnAcademicMode Then
                If mnu100.Checked Then
                    TELLERAUser.BrowseNumberOfRecords = 100
                ElseIf mnu250.Checked Then
                    TELLERAUser.BrowseNumberOfRecords = 250
                ElseIf mnu500.Checked Then
                    TELLERAUser.BrowseNumberOfRecords = 500
                ElseIf mnu1000.Checked Then
                    TELLERAUser.BrowseNumberOfRecords = 1000
                ElseIf mnuUnlimited.Checked Then
                    TELLERAUser.BrowseNumberOfRecords = 0
                End If
            End If

            ' The filter mode and browse mode are remembered only for a plain browse: not in
            ' calendar mode and not when a fixed type was set through BrowseMethod.
            If Not blnCalendar AndAlso intBrowseType = BrowseType.NotSet Then
                TELLERAUser.BrowseFilterMode = intCurrentFilterMode
                TELLERAUser.BrowseMode = mcbBrowse.SelectedValue
            End If

            ' save these browse settings if not billing or adding reservations to TELLERA
            If Not blnBillingMode AndAlso Not blnAcademicMode Then
                TELLERAUser.BrowseBookingStartsOrEndsInDateRange = mnuBookingStartsOrEnds.Checked
                TELLERAUser.BrowseIncludeComboRoomComponents = mnuIncludeComboRoomComponents.Checked
            End If

            ' The stored flag is the inverse of the menu check: a checked warning item saves
            ' BrowseNoWarning as False.
            TELLERAUser.BrowseNoWarning = Not mnuAllRecordsWarning.Checked
            If blnCalendar Then TELLERAUser.CalendarAutoGetData = mnuCalendarAutoGetData.Checked
            TELLERAUser.BrowseShowServiceOrderItems = mnuShowServiceOrderItems.Checked

            ' save the favorites
            SaveFavorites()

            ' save the saved filters
            SaveSavedFilters()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click, dgvFavorites.DoubleClick, dgvFields.DoubleClick, dgvSavedFilters.DoubleClick
        Try
            ' The list that must have a highlighted row depends on the active tabFields page, and
            ' double-clicking any of the three lists goes through the same check.
            If tabFields.SelectedTab Is tabAllFields Then
                ' The exception carries TELLERAException as its inner exception and goes to
                ' ErrorHandler, so no field is added when nothing is highlighted.
                If dgvFields.RowSelected Is Nothing Then Throw (New Exception("Select (highlight) an item from the list.", TELLERAException))
            ElseIf tabFields.SelectedTab Is tabFavorites Then
                If dgvFavorites.RowSelected Is Nothing Then Throw (New Exception("Select (highlight) an item from the list.", TELLERAException))
            ElseIf tabFields.SelectedTab Is tabSavedFilters Then
                If dgvSavedFilters.RowSelected Is Nothing Then Throw (New Exception("Select (highlight) an item from the list.", TELLERAException))
            End If
            ' Reached only when the active list has a selected row, or when the active page is
            ' none of the three checked above.
            SetAdvancedFieldFilter()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectionChangeCommitted, cboGroup.SelectionChangeCommitted, cboBookingStatus.SelectionChangeCommitted, cboResource.SelectionChangeCommitted, cboRoom.SelectionChangeCommitted, cboGroup.SelectedValueValidated, cboBookingStatus.SelectedValueValidated, cboCategory.SelectedValueValidated, cboResource.SelectedValueValidated, cboRoom.SelectedValueValidated
        Try
            ' Both commit and validated events land here. Only a category change rebuilds the
            ' resource list before the filter is rebuilt.
            If sender Is cboCategory Then SetResourceList()
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        ' The room list is rebuilt for the new building before the filter text is rebuilt.
        SetRoomList()
        SetFilterSimple()
    End Sub
    Private Sub btnGroupSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click
        GetGroup()
    End Sub
    Private Sub btnAddToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToFavorites.Click
        AddToFavorites()
    End Sub
    Private Sub btnRemoveFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFavorite.Click
        RemoveFavorite()
    End Sub
    Private Sub btnRemoveSavedFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSavedFilter.Click
        RemoveSavedFilter()
    End Sub
    Protected Overridable Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Try
            ' Printing starts here only when no context menu is attached; otherwise the ctxPrint
            ' items handle it. mcbBrowse's text is passed to PrintList along with the grid.
            If mnuPrint.ContextMenu Is Nothing AndAlso mnuPrint.ContextMenuStrip Is Nothing Then
                PrintList(Me.mcbBrowse.Text, gvData)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Protected Overridable Sub mnuPrintServiceOrderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintServiceOrderList.Click
        PrintList(Me.mcbBrowse.Text, gvData)
    End Sub
    Protected Overridable Sub mnuPrintServiceOrders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintServiceOrders.Click
        PrintServiceOrders()
    End Sub
    Private Sub gvData_ColumnPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' FormClosing checks this flag before saving the grid layout.
        blnSaveGridView = True
    End Sub
    Private Sub gvData_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvData.CustomDrawFooterCell
        Try
            ' Footer cells that show a count are left-aligned; other summary types keep their
            ' default alignment.
            If e.Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count Then
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub gvData_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvData.FocusedRowChanged
        Try
            ' does not work with des
            If e.FocusedRowHandle >= 0 AndAlso Not blnCalendar Then SetControls(gvData)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub gvData_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles gvData.SelectionChanged
        Try
            ' Selection changes also refresh controls outside calendar mode, so multi-row
            ' selection reaches SetControls as well as focus changes.
            If Not blnCalendar Then SetControls(gvData)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub gvData_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvData.RowCellStyle
        Try
            If e.RowHandle >= 0 Then
                ' Only the State cell is coloured, using the packed ARGB integer shown in the
                ' row's StateColor column. For example, -65536 gives opaque red, and 0 means no
                ' colour. Non-numeric text makes CInt throw, which goes to ErrorHandler.
                If gvData.Columns.ColumnByFieldName("StateColor") Is Nothing Then Exit Sub
                If gvData.GetRowCellDisplayText(e.RowHandle, gvData.Columns("StateColor")) <> String.Empty Then
                    Dim colorInt As Integer = CInt(gvData.GetRowCellDisplayText(e.RowHandle, gvData.Columns("StateColor")))
                    If colorInt <> 0 AndAlso e.Column.FieldName = "State" Then
                        e.Appearance.BackColor = Color.FromArgb(colorInt)
                        e.Appearance.BackColor2 = Color.FromArgb(colorInt)
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Protected Overridable Sub EnableOpenButton()
        Try
            ' On the results tab btnGetData acts as Open. It is disabled for a multi-row
            ' selection, or when nothing is selected and no row is focused. Academic mode with an
            ' unpublished item checks the campus navigator right instead of the browse right. On
            ' other tabs it is always enabled.
            If tabBrowse.SelectedTab Is tabResults Then
                If gvData.SelectedRowsCount > 1 OrElse (gvData.SelectedRowsCount = 0 AndAlso gvData.GetFocusedDataRow Is Nothing) Then
                    btnGetData.Enabled = False
                ElseIf blnAcademicMode AndAlso Not Published Then
                    btnGetData.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusOpenNavigator])
                Else
                    btnGetData.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.BrowseOpenNavigator)
                End If
            Else
                btnGetData.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub mnuEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmail.Click
        SendEmails()
    End Sub
    Private Sub tabBrowse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabBrowse.SelectedIndexChanged
        Try
            ' The results tab relabels btnGetData to Open and shows btnFilter. In billing mode
            ' btnFilter takes Open's position and Open is hidden. Other tabs restore Get Data.
            ' AcceptButton lets Enter trigger whichever caption is current.
            If tabBrowse.SelectedTab Is tabResults Then
                pnlResultsMenu.Enabled = True
                btnFilter.Visible = True
                btnGetData.Text = "&Open"
                If blnBillingMode Then
                    btnFilter.Left = btnGetData.Left
                    btnGetData.Visible = False
                End If
            Else
                pnlResultsMenu.Enabled = False
                btnFilter.Visible = False
                btnGetData.Visible = True
                btnGetData.Text = "&Get Data"
            End If
            Me.AcceptButton = btnGetData
            SetControls()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub mnuAddAppointment_Click(sender As System.Object, e As System.EventArgs) Handles mnuAddAppointment.Click
        AddAppointment(False)
    End Sub
    Private Sub mnuAllRecordsWarning_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAllRecordsWarning.Click
        ' BrowseNoWarning is stored as the inverse of the check, and blnRetrieveAll follows it, so
        ' an unchecked warning means all records are retrieved without warning.
        mnuAllRecordsWarning.Checked = Not mnuAllRecordsWarning.Checked
        TELLERAUser.BrowseNoWarning = Not mnuAllRecordsWarning.Checked
        blnRetrieveAll = TELLERAUser.BrowseNoWarning
    End Sub
    Private Sub mnuIncludeComboRoomComponents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIncludeComboRoomComponents.Click
        mnuIncludeComboRoomComponents.Checked = Not mnuIncludeComboRoomComponents.Checked
    End Sub
    Protected Overridable Sub btnFilterReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilterReset.Click, btnQuickFilterReset.Click, btnRemoveAll.Click
        ' All three reset buttons clear the whole filter through RemoveFilter(True).
        RemoveFilter(True)
    End Sub
    Private Sub mnuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRefresh.Click
        RefreshData()
    End Sub
    Protected Overridable Sub btnQuickFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuickFilter.Click
        Try
            ' The old criteria are removed before the mode switch so that nothing carries over
            ' into quick mode. The date picker gets focus only if SetFilterMode left it visible.
            tabBrowse.Focus()
            RemoveFilter(True)
            intCurrentFilterMode = frmBrowse.BrowseFilterMode.QuickMode
            SetFilterMode()
            If calDateStartQuick.Visible Then calDateStartQuick.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Protected Overridable Sub btnAdvancedFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdvancedFilter.Click
        Try
            ' Same sequence as the quick filter button, switching to standard mode and its
            ' start-date picker.
            tabBrowse.Focus()
            RemoveFilter(True)
            intCurrentFilterMode = frmBrowse.BrowseFilterMode.Standard
            SetFilterMode()
            If calDateStart.Visible Then calDateStart.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        Try
            tabBrowse.SelectedTab = tabFilter
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub mnuCalendarAutoGetData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCalendarAutoGetData.Click
        mnuCalendarAutoGetData.Checked = Not mnuCalendarAutoGetData.Checked
    End Sub
#End Region  'Common Events

#End Region  'Methods (not including events)

#Region "Properties"

#Region "Protected"

    ''' <summary>
    ''' Any value other than NotSet stops the Closing handler from saving BrowseFilterMode and
    ''' BrowseMode to the user.
    ''' </summary>
    Public WriteOnly Property BrowseMethod() As TELLERA.Common.Constants.BrowseType
        Set(ByVal Value As TELLERA.Common.Constants.BrowseType)
            intBrowseType = Value
        End Set
    End Property
    ''' <summary>
    ''' When True, the grid focus and selection handlers stop calling SetControls, and closing saves
    ''' CalendarAutoGetData.
    ''' </summary>
    Protected WriteOnly Property Calendar() As Boolean
        Set(ByVal Value As Boolean)
            blnCalendar = Value
        End Set
    End Property
    ''' <summary>
    ''' Billing mode hides the Open button on the results tab and stops the booking-range and
    ''' combo-room settings from being saved.
    ''' </summary>
    Protected WriteOnly Property BillingMode() As Boolean
        Set(ByVal Value As Boolean)
            blnBillingMode = Value
        End Set
    End Property
    ''' <summary>
    ''' Academic mode skips saving the record count and changes which security right
    ''' EnableOpenButton checks.
    ''' </summary>
    Protected WriteOnly Property AcademicMode() As Boolean
        Set(ByVal Value As Boolean)
            blnAcademicMode = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads blnGetData, which FormClosing sets False.
    ''' </summary>
    Protected ReadOnly Property RetrieveData() As Boolean
        Get
            RetrieveData = blnGetData
        End Get
    End Property
    ''' <summary>
    ''' Exposes objFilter, whose NumberOfRecords the record-count menu sets and whose
    ''' OpenInNavigator decides the print menu.
    ''' </summary>
    Protected ReadOnly Property BrowseFilter() As BrowseFilter
        Get
            BrowseFilter = objFilter
        End Get
    End Property
    Protected WriteOnly Property ResourceStatusID() As Integer
        Set(ByVal Value As Integer)
            intResourceStatusID = Value
        End Set
    End Property

    Protected Property ScenarioID As Integer
        Get
            Return intScenarioID
        End Get
        Set(value As Integer)
            intScenarioID = value
        End Set
    End Property
    Protected Property Scenario As String
        Get
            Return strScenario
        End Get
        Set(value As String)
            strScenario = value
        End Set
    End Property

#End Region  'Protected

#Region "Private"
    ''' <summary>
    ''' Reports intCurrentFilterMode, which the quick and advanced filter buttons set and the
    ''' Closing handler stores on the user.
    ''' </summary>
    Protected ReadOnly Property Mode() As BrowseFilterMode
        Get
            Mode = intCurrentFilterMode
        End Get
    End Property
    ''' <summary>
    ''' Consulted only by EnableOpenButton in academic mode.
    ''' </summary>
    Protected Property Published() As Boolean
        Get
            Return _Published
        End Get
        Set(ByVal Value As Boolean)
            _Published = Value
        End Set
    End Property
#End Region  'Private

#End Region  'Properties

End Class
