' Loads browse results into the results grid and lets the user pick a group. GetDataClick either
' opens the selected item or resets the filter and calls GetData. GetData asks for confirmation
' before an unfiltered retrieval and builds a DXGridSettings that says how each column is
' formatted for the chosen browse type. It then adds temporary filter fields to objFilter only
' long enough to generate the SQL, binds the returned DataView, and restores the saved layout and
' grouping before updating the caption, menus and the ResultsUpdated event. Form-level flags such
' as blnRetrieveAll, blnGetData, blnResetMonth, blnSaveGridView and intPreviousBrowseType carry
' state between calls.
#Region " Imports "
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
#End Region

Partial Public Class frmBrowse
    Inherits GenericForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Member Variables "

#End Region

#Region " Protected Methods "
    ''' <summary>
    ''' The button does two jobs depending on its caption. In the Get Data branch, blnResetMonth is
    ''' raised so that GetData reports True through ResultsUpdated. It is cleared again afterwards
    ''' because GetData returns early, leaving the flag set, when the user declines the retrieve-all
    ''' prompt.
    ''' </summary>
    Protected Overridable Sub GetDataClick()
        Try
            ' The comparison includes the ampersand mnemonic, so this branch only matches the
            ' caption exactly as "&Open".
            If btnGetData.Text = "&Open" Then
                OpenItem()
            Else
                btnGetData.Focus()
                InitializeFilter()
                blnResetMonth = True
                GetData()
                blnResetMonth = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: confirm, build settings, add temporary filters, generate SQL,
    ''' remove the temporary filters, bind, restore layout and grouping, then update the caption and
    ''' menus. The temporary filters must be removed after GetSQL so that objFilter again holds only
    ''' the user's own fields.
    ''' </summary>
    Protected Sub GetData()
        ' Set the datasource of the results grid, which will cause
        ' the rows to be loaded.
        Try
            ' The prompt appears only when the filter grid has no rows, unlimited mode is on or a
            ' browse type above zero is selected, and the user has not already confirmed. Once
            ' blnRetrieveAll is True, nothing in this method sets it back, so later calls skip the
            ' prompt.
            If dgvFilter.Rows.Count = 0 AndAlso (mnuUnlimited.Checked OrElse mcbBrowse.SelectedValue > 0) AndAlso Not blnRetrieveAll Then
                ' Chr(13) plus Chr(10) is a CR/LF line break; each message below adds a blank line
                ' before the closing question.
                Dim strText As String = "No filtering is selected." & Chr(13) + Chr(10)
                ' The wording depends on the browse type, and calendar mode adds "for the selected
                ' month". Browse types without their own message use the combo's display text.
                Select Case CType(mcbBrowse.SelectedValue, BrowseType)
                    Case BrowseType.AllBooking
                        If blnCalendar Then
                            strText &= "You are about to retrieve ALL Bookings in the database for the selected month." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        Else
                            strText &= "You are about to retrieve ALL Bookings in the database." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        End If
                    Case BrowseType.AllReservation
                        If blnCalendar Then
                            strText &= "You are about to retrieve ALL Reservations in the database for the selected month." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        Else
                            strText &= "You are about to retrieve ALL Reservations in the database." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        End If
                    Case BrowseType.AllServiceOrderDetail
                        If blnCalendar Then
                            strText &= "You are about to retrieve ALL Service Order Details in the database for the selected month." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        Else
                            strText &= "You are about to retrieve ALL Service Order Details in the database." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        End If
                    Case BrowseType.AllServiceOrder
                        If blnCalendar Then
                            strText &= "You are about to retrieve ALL Service Orders in the database for the selected month." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        Else
                            strText &= "You are about to retrieve ALL Service Orders in the database." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        End If
                    Case Else
                        strText &= "You are about to retrieve ALL Records in the database related to '" & mcbBrowse.Text & "'." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                End Select
                strText &= "Are you sure you want to continue?"
                ' Button2 (No) is the default, so pressing Enter cancels. On No, the method
                ' returns before the tab, cursor or grid are touched, and blnGetData stays False.
                If MessageBox.Show(strText, "Retrieve All Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    blnGetData = False
                    Return
                Else
                    blnRetrieveAll = True
                    blnGetData = True
                End If
            Else
                blnGetData = True
            End If

            ' Calendar, academic and billing modes keep their own captions here; the final caption
            ' is worked out after the data loads.
            If Not blnCalendar AndAlso Not blnAcademicMode AndAlso Not blnBillingMode Then
                Me.Text = "Browser"
            End If

            ' Switching to the results tab and pumping messages lets the tab paint before the
            ' blocking query. The wait cursor is reset at the end or in the Catch.
            tabBrowse.SelectedTab = tabResults
            Application.DoEvents()
            Cursor = Cursors.WaitCursor

            Dim resultsFilter As New DataAccessComponent
            Dim strSQL As String = String.Empty
            Dim strSort As String = String.Empty
            Dim intBrowseType As BrowseType = CType(mcbBrowse.SelectedValue, BrowseType)
            Dim arrFilters As New ArrayList
            ' The settings start from the current filter and use the user's date-with-day and time
            ' formats. Each browse-type case below may override these and adds zero-based column
            ' positions for date, time, money, percent or decimal formatting.
            Dim settings As DXGridSettings = GetGridViewSettings(objFilter)
            settings.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            settings.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            settings.BrowseListType = CType(mcbBrowse.SelectedValue, BrowseType)
            ' Multi-select starts off on the grid, and each case can request it through
            ' settings.MultiSelect.
            gvData.OptionsSelection.MultiSelect = False
            Dim objField As BrowseField
            Select Case intBrowseType
                ' Course browse types use the short date format without the day, replacing the
                ' format set above, and they sort by the Course column.
                Case BrowseType.Course, BrowseType.DistinctCourse, BrowseType.CourseBySponsor, BrowseType.DistinctCourseBySponsor
                    strSort = "Course"
                    settings.MultiSelect = True
                    settings.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
                    settings.DateColumns.Add(7)
                    settings.DateColumns.Add(8)
                    settings.TimeColumns.Add(10)
                    settings.TimeColumns.Add(11)
                    settings.ColumnsVisible = 23
                Case BrowseType.UnitNumber
                    strSort = "[Transaction Date]"
                    settings.MultiSelect = True
                    settings.DateColumns.Add(0)
                    settings.MoneyColumns.Add(4)
                    settings.ColumnsVisible = 7
                    If TELLERA.Common.Globals.Variables.TELLERAUser.Type <> UserType.Manager AndAlso Not TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection]) Then
                        ' Users who are not managers and lack AllowDepartmentSelection see only
                        ' transactions assigned to their own department.
                        objField = objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.BillingAssignedTo, False), False)
                        ' Marked as an advanced filter and recorded in arrFilters, so the loop
                        ' after GetSQL removes it and it does not stay in objFilter.
                        objField.AdvancedFilter = True
                        objField.SetFilter(BrowseOperator.Equal_To, TELLERA.Common.Globals.Variables.TELLERAUser.DepartmentID)
                        arrFilters.Add(objField)
                    End If
                ' Both types sort by Reservation ID and format columns 6 and 7 as dates. For
                ' service order details, two ReservationSource Equal_To fields are added, one for
                ' each source value; how they combine is decided by objFilter.GetSQL.
                Case BrowseType.AllServiceOrderDetail, BrowseType.AllReservation
                    strSort = "[Reservation ID]"
                    settings.MultiSelect = True
                    settings.DateColumns.Add(6)
                    settings.DateColumns.Add(7)
                    If intBrowseType = BrowseType.AllServiceOrderDetail Then
                        settings.ColumnsVisible = 10
                        objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationSource, False), False)
                        objField.AdvancedFilter = True
                        objField.SetFilter(BrowseOperator.Equal_To, ReservationSource.ServiceOrderDetail)
                        arrFilters.Add(objField)
                        objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationSource, False), False)
                        objField.AdvancedFilter = True
                        objField.SetFilter(BrowseOperator.Equal_To, ReservationSource.ServiceOrder)
                        arrFilters.Add(objField)
                    Else
                        settings.ColumnsVisible = 8
                    End If
                    ' This flag is set on objFilter itself and is not part of arrFilters, so it
                    ' stays set after the query.
                    objFilter.ByPassBookingGroupBy = True
                Case BrowseType.AllBooking
                    strSort = "[Date]"
                    settings.DateColumns.Add(0)
                    settings.TimeColumns.Add(1)
                    settings.TimeColumns.Add(2)
                    settings.TimeColumns.Add(3)
                    settings.TimeColumns.Add(4)
                    settings.ColumnsVisible = 12
                Case BrowseType.AllServiceOrder
                    strSort = "[Date]"
                    settings.DateColumns.Add(0)
                    settings.TimeColumns.Add(1)
                    settings.TimeColumns.Add(2)
                    settings.TimeColumns.Add(7)
                    settings.TimeColumns.Add(8)
                    ' With the Point_of_Sale license key present, one more column is visible: 11
                    ' instead of 10.
                    If Not TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Point_of_Sale) Then
                        settings.ColumnsVisible = 10
                    Else
                        settings.ColumnsVisible = 11
                    End If
                    settings.MultiSelect = True
                Case BrowseType.AllServiceOrderRemote
                    strSort = "[Date]"
                    settings.DateColumns.Add(0)
                    settings.TimeColumns.Add(1)
                    settings.TimeColumns.Add(2)
                    settings.TimeColumns.Add(3)
                    settings.TimeColumns.Add(4)
                    settings.DecimalColumns.Add(12)
                    'set the column visible to 13 since setting to 12 is now calculating the ROM to 0.21 and then .22 is dropped because it rounds up 
                    'column 13 is where we do the math so if we set it to 13 it only applies to ROM column otherwise set it to 12 to work with ACT and ATT column
                    settings.ColumnsVisible = 13

                    ' Filter out the Rates, Count main tickets, used the whole ticket
                    objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SORType, False), False)
                    ' The four SORType fields use Equal_To for ROM, ACT and ATT and Not_Equal_To
                    ' for NOT. All of them are temporary and are removed after GetSQL.
                    objField.AdvancedFilter = True
                    objField.SetFilter(BrowseOperator.Equal_To, "ROM")
                    arrFilters.Add(objField)
                    objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SORType, False), False)
                    objField.AdvancedFilter = True
                    objField.SetFilter(BrowseOperator.Not_Equal_To, "NOT")
                    arrFilters.Add(objField)
                    objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SORType, False), False)
                    objField.AdvancedFilter = True
                    objField.SetFilter(BrowseOperator.Equal_To, "ACT")
                    arrFilters.Add(objField)
                    objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SORType, False), False)
                    objField.AdvancedFilter = True
                    objField.SetFilter(BrowseOperator.Equal_To, "ATT")
                    arrFilters.Add(objField)
                    ' In calendar mode, a status filter is added only when objFilter has no
                    ' ServiceOrderDetailStatus field. If intResourceStatusID is -1 or 0, the
                    ' filter is StatusTypeID equal to Confirmed; otherwise it is
                    ' ServiceOrderDetailStatus equal to that ID.
                    If blnCalendar Then
                        objField = objFilter.FindField(BrowseFieldType.ServiceOrderDetailStatus, True)
                        If objField Is Nothing Then
                            If intResourceStatusID = -1 OrElse intResourceStatusID = 0 Then
                                objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.StatusTypeID), False)
                                objField.AdvancedFilter = True
                                objField.SetFilter(BrowseOperator.Equal_To, StatusType.Confirmed)
                            Else
                                objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ServiceOrderDetailStatus), False)
                                objField.AdvancedFilter = True
                                objField.SetFilter(BrowseOperator.Equal_To, intResourceStatusID)
                            End If
                            arrFilters.Add(objField)
                        End If
                    End If
                Case Else
                    ' intColumnOffset counts only fields with Show set, so it matches the grid
                    ' column position. For example, if the shown fields have codes 19, 30 and 67
                    ' with a hidden field between them, DateColumns gets 0, TimeColumns gets 1 and
                    ' MoneyColumns gets 2.
                    Dim intColumnOffset As Integer = 0
                    For Each objField In objFilter.Fields
                        If objField.Show Then
                            Select Case objField.Field
                                Case 19, 21, 40, 42, 52, 54, 63, 232, 254, 268, 1203, 1204, 1205, 2305, 2308, 2311
                                    settings.DateColumns.Add(intColumnOffset)
                                Case 30, 31, 32, 33, 47, 48, 4521, 4522
                                    settings.TimeColumns.Add(intColumnOffset)
                                Case 74, 4565, 4573
                                    settings.PercentColumns.Add(intColumnOffset)
                                Case 67, 69, 70, 71, 72, 73, 85, 1200, 1201, 1202, 1217, 2302, 2313, 4515, 4517, 4519, 4520, 4546, 4548
                                    settings.MoneyColumns.Add(intColumnOffset)
                                Case 1206, 1207
                                    settings.DecimalColumns.Add(intColumnOffset)
                            End Select
                            intColumnOffset += 1
                        End If
                    Next
                    ' ColumnsVisible is taken before the navigator key fields below are appended.
                    settings.ColumnsVisible = objFilter.DisplayFieldCount
                    ' These AddField calls add the ID fields the navigator needs to open the
                    ' chosen row. They are not put in arrFilters, so they stay in objFilter after
                    ' the query. Academic mode uses BrowseFieldAcademic and also handles the
                    ' Course and CourseDates modes.
                    If blnAcademicMode Then
                        Select Case objFilter.OpenInNavigator
                            Case BrowseFilter.OpenNavigatorMode.Booking
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.BookingName))
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.ReservationID))
                            Case BrowseFilter.OpenNavigatorMode.Reservation
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.ReservationID))
                                settings.MultiSelect = True
                            Case BrowseFilter.OpenNavigatorMode.ServiceOrder
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.ServiceOrderID))
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.BookingName))
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.ReservationID))
                                settings.MultiSelect = True
                            Case BrowseFilter.OpenNavigatorMode.Course
                                settings.MultiSelect = True
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.[CampusCourseID]))
                            Case BrowseFilter.OpenNavigatorMode.CourseDates
                                settings.MultiSelect = True
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.[CampusCourseID]))
                                objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.CourseDate))
                        End Select
                    Else
                        Select Case objFilter.OpenInNavigator
                            Case BrowseFilter.OpenNavigatorMode.Booking
                                objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingName))
                                objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID))
                            Case BrowseFilter.OpenNavigatorMode.Reservation
                                objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID))
                                settings.MultiSelect = True
                            Case BrowseFilter.OpenNavigatorMode.ServiceOrder
                                objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ServiceOrderID))
                                objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingName))
                                objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID))
                                settings.MultiSelect = True
                        End Select

                    End If
                    ' In search mode, the same department restriction as the UnitNumber case
                    ' applies to users who are not managers and lack AllowDepartmentSelection.
                    If objFilter.BrowseMode = TELLERA.Common.Constants.BrowseMode.SearchMode Then
                        If TELLERA.Common.Globals.Variables.TELLERAUser.Type <> UserType.Manager AndAlso Not TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection]) Then

                            objField = objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.BillingAssignedTo, False), False)
                            objField.AdvancedFilter = True
                            objField.SetFilter(BrowseOperator.Equal_To, TELLERA.Common.Globals.Variables.TELLERAUser.DepartmentID)
                            arrFilters.Add(objField)
                        End If
                    End If
            End Select
            ' can we get all the active confirmed ones
            If Not blnBillingMode AndAlso Not blnAcademicMode AndAlso intCurrentFilterMode = frmBrowse.BrowseFilterMode.QuickMode Then

                ' first check to see if include cancelled is checked 
                If Not chkIncludeCancelled.Checked Then
                    Dim drSelectedStatus As DataRowView = CType(cboBookingStatus.SelectedItem, DataRowView)
                    ' if drSelectedStatus is nothing then nothing was selected in the dropdown so show all
                    If Not (drSelectedStatus Is Nothing) Then
                        If drSelectedStatus("StatusTypeID") <> StatusType.Cancelled Then
                            objField = objFilter.FindField(BrowseFieldType.ServiceOrderDetailStatus, True)
                            If objField Is Nothing Then
                                objField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ServiceOrderDetailResourceStatus), False)
                                objField.AdvancedFilter = True
                                objField.SetFilter(BrowseOperator.Not_Equal_To, StatusType.Cancelled)
                                arrFilters.Add(objField)
                            End If
                        End If
                    End If
                End If
            End If

            ' The SQL is generated while the temporary fields are present; the loop then strips
            ' them so the user's filter is left as it was.
            strSQL &= objFilter.GetSQL()
            For Each objField In arrFilters
                objFilter.RemoveField(objField)
            Next
            ' When strSort is empty, as in the generic case, assigning it to DataView.Sort leaves
            ' the rows in the order the query returned.
            Dim dv As DataView = resultsFilter.Retrieve(strSQL)
            dv.Sort = strSort
            Functions.SetAuditDateValues(dv)

            ' For booking and service order browses, column 5 is hidden unless the
            ' multiple-time-zones setting is on.
            If intBrowseType = BrowseType.AllBooking OrElse intBrowseType = BrowseType.AllServiceOrder Then
                If Not TELLERA.Common.Globals.Variables.TELLERASettings.MultipleTimeZones Then
                    settings.HiddenColumns.Add(5)
                End If
            End If

            ' The Static local keeps the last browse type between calls on this form and starts at
            ' the enum's default value. When the type is unchanged, the handles of grouped columns
            ' are saved so grouping survives the rebuild; for example, a grid grouped on handle 3
            ' is grouped on Columns(3) again after rebinding.
            Static intLastBrowseType As BrowseType
            Dim intSavedGroupColumns As New List(Of Integer)
            If intBrowseType = intLastBrowseType Then
                ' get current grouped columns and save their change handle
                For intIndex As Integer = 0 To gvData.GroupedColumns.Count - 1
                    intSavedGroupColumns.Add(gvData.GroupedColumns(intIndex).ColumnHandle)
                Next
            End If
            intLastBrowseType = intBrowseType
            ' The handlers are detached so that column changes made while rebuilding and restoring
            ' the layout do not reach gvData_ColumnPositionChanged. They are re-attached once the
            ' layout is applied.
            RemoveHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
            RemoveHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged
            ' The layout of the previous browse type is saved under that type before the columns
            ' are cleared, but only when blnSaveGridView is set and the previous type is not
            ' ScheduledReports. The flag is then cleared.
            If intPreviousBrowseType <> BrowseType.ScheduledReports AndAlso blnSaveGridView Then
                TELLERA.Common.Controls.Variables.TELLERAGridSettings.Save(Me, gvData, String.Empty, intPreviousBrowseType, CategoryType.None)
            End If
            blnSaveGridView = False
            gvData.Columns.Clear()
            gvData.GroupSummary.Clear()
            ' The old view is detached before the new DataView is bound, and binding creates the
            ' columns again from the new view.
            dgvResults.DataSource = Nothing
            dgvResults.DataSource = dv
            ' Columns(0) exists only after binding, so the "{0} Records" count summary must be set
            ' here; it requires the view to have at least one column.
            gvData.Columns(0).SummaryItem.SetSummary(SummaryItemType.Count, "{0} Records")
            SetGridView(gvData, settings)
            ' The saved layout for the current browse type is applied after SetGridView, so it is
            ' laid over the computed settings.
            TELLERA.Common.Controls.Variables.TELLERAGridSettings.SetGrid(Me, gvData, String.Empty, intBrowseType, CategoryType.None)
            AddHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
            AddHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged
            For Each intColumnHandle As Integer In intSavedGroupColumns
                gvData.Columns(intColumnHandle).Group()
            Next
            If intSavedGroupColumns.Count > 0 Then
                gvData.ExpandAllGroups()
            End If
            ' Caption rules: in unlimited mode with TopRecords 0, the plain title is shown. If a
            ' limit applies, a note is added. For example, TopRecords 100, NumberOfRecords 500 and
            ' 100 rows gives "Only first 100 records"; TopRecords 0, NumberOfRecords 500 and 500
            ' rows gives "Only first 500 records". With TopRecords 100 and only 40 rows, the
            ' caption is left unchanged.
            If mnuUnlimited.Checked AndAlso objFilter.TopRecords = 0 Then
                If blnAcademicMode Then
                    Me.Text = "Academic Browser"
                ElseIf blnBillingMode Then
                    Me.Text = "Browse Transactions"
                ElseIf Not blnCalendar Then
                    Me.Text = "Browser"
                End If
            ElseIf (objFilter.TopRecords <> 0 AndAlso (objFilter.TopRecords < objFilter.NumberOfRecords OrElse objFilter.NumberOfRecords = 0)) _
            OrElse gvData.RowCount >= objFilter.NumberOfRecords Then
                If objFilter.TopRecords = 0 AndAlso gvData.RowCount < objFilter.NumberOfRecords Then
                    Exit Try
                ElseIf gvData.RowCount >= objFilter.TopRecords AndAlso objFilter.TopRecords <> 0 Then
                    If blnAcademicMode Then
                        Me.Text = "Academic Browser (Only first " & objFilter.TopRecords & " records are shown)"
                    ElseIf blnBillingMode Then
                        Me.Text = "Browse Transactions (Only first " & objFilter.TopRecords & " records are shown)"
                    Else
                        Me.Text = "Browser (Only first " & objFilter.TopRecords & " records are shown)"
                    End If
                ElseIf gvData.RowCount >= objFilter.NumberOfRecords Then
                    If blnAcademicMode Then
                        Me.Text = "Academic Browser (Only first " & objFilter.NumberOfRecords & " records are shown)"
                    ElseIf blnBillingMode Then
                        Me.Text = "Browse Transactions (Only first " & objFilter.NumberOfRecords & " records are shown)"
                    Else
                        Me.Text = "Browser (Only first " & objFilter.NumberOfRecords & " records are shown)"
                    End If
                End If
            ElseIf blnAcademicMode Then
                Me.Text = "Academic Browser"
            ElseIf blnBillingMode Then
                Me.Text = "Browse Transactions"
            ElseIf Not blnCalendar Then
                Me.Text = "Browser"
            End If

            ' Remembered so that the next call saves this type's layout before rebuilding.
            intPreviousBrowseType = intBrowseType
            mnuExport.Enabled = (gvData.RowCount <> 0)
            ' ResultsUpdated receives True only when the call came through GetDataClick's reset
            ' path; the flag is cleared either way.
            If blnResetMonth Then
                blnResetMonth = False
                RaiseEvent ResultsUpdated(True)
            Else
                blnResetMonth = False
                RaiseEvent ResultsUpdated(False)
            End If
            mnuEmail.Enabled = False
            mnuOutlook.Enabled = False
            blnInitializingCalendar = False
            SetControls()
            ' Service order details are loaded only for the AllServiceOrder browse when the
            ' show-items menu is checked.
            If intBrowseType = BrowseType.AllServiceOrder AndAlso mnuShowServiceOrderItems.Checked Then
                SetServiceOrderDetails()
            End If
            gvData.Focus()

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            ' While the form is closing, ErrorHandler is called with False as its second argument.
            If blnClosing Then
                ErrorHandler(ex, False)
            Else
                ErrorHandler(ex)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The group dialog is modal under the MDI parent, and any result other than Cancel is
    ''' accepted. A visible textbox just receives the group name. Otherwise the combo is rebound to
    ''' a view built from the chosen ID and name, the selection is set, and SetFilterSimple
    ''' refreshes the filter.
    ''' </summary>
    Private Sub GetGroup()
        Try
            Dim objGroupBrowse As New frmGroupBrowse()
            If objGroupBrowse.ShowDialog(MdiParent) <> Windows.Forms.DialogResult.Cancel Then
                If txtGroup.Visible Then
                    txtGroup.Text = objGroupBrowse.GroupName
                Else
                    cboGroup.DataSource = CreateGroupsDataView(objGroupBrowse.GroupID, objGroupBrowse.GroupName)
                    cboGroup.DisplayMember = "Description"
                    ' DisplayMember and ValueMember must name columns of the view returned by
                    ' CreateGroupsDataView, or setting SelectedValue fails.
                    cboGroup.ValueMember = "ID"
                    cboGroup.SelectNothingFlag = False
                    cboGroup.SelectedValue = objGroupBrowse.GroupID
                    SetFilterSimple()
                End If
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after its GroupID and GroupName have been read.
            objGroupBrowse.Dispose()
            objGroupBrowse = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
