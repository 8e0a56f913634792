' Loads, edits and saves per-user saved filter values and favorite fields, removes entries from
' the active browse filter, and opens or prints the rows chosen in the results grid. Saved filters
' are read from tellera_RES_Browse_SavedFilters into aobjSavedFiltersAdd with their database ID.
' SaveSavedFilters later inserts only fields with a negative SavedFilterID and deletes the IDs
' that RemoveSavedFilter queued in aintSavedFiltersRemove. Filter removal goes through
' RemoveFilterItem, which takes the BrowseField out of objFilter and clears the matching input
' controls. Its callers set blnResetingFields around the loop and rebuild the grid once with
' SetFilterList. Most methods report exceptions through Functions.ErrorHandler rather than passing
' them on.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Interfaces
Imports TELLERA.Outlook

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmBrowse
    Inherits GenericForm

#Region " Saved Filters "

    ''' <summary>
    ''' Builds a separate local BrowseFilter in the current mode (billing, academic or reservation)
    ''' for the fields it creates; it is not the objFilter that OpenItem and RemoveFilterItem use.
    ''' It then reads the user's saved rows, drops those that do not apply, appends the rest to
    ''' aobjSavedFiltersAdd and refreshes the list once with SetSavedFilterList.
    ''' </summary>
    Private Sub LoadSavedFilters()
        Try
            Dim da As New Common.DataAccessComponent
            Dim cparams As SqlParameterCollection = da.ParameterCollection
            Dim objFilter As BrowseFilter
            If blnBillingMode Then
                objFilter = New BrowseFilter(BrowseMode.Billing)

            ElseIf blnAcademicMode Then
                objFilter = New BrowseFilter(BrowseMode.Academic)
            Else
                objFilter = New BrowseFilter(BrowseMode.Reservation)
            End If
            ' The created fields take the current state of the combo-room-components menu option.
            objFilter.IncludeComboRoomComponents = mnuIncludeComboRoomComponents.Checked

            cparams.Add("@EditType", SqlDbType.Int).Value = EditType.dtSelect
            cparams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

            Dim dtr As DataTableReader = da.ExecuteReader("tellera_RES_Browse_SavedFilters", cparams)

            ' Applicability rule: in billing or academic mode a row is kept only if its FieldID
            ' appears in a row of dgvFields. In reservation mode a FieldID of 1200 or more is
            ' dropped, so 1199 is kept and 1200 is omitted.
            Do While dtr.Read
                Dim blnOmmit As Boolean = False
                Dim blnExists As Boolean = False
                If blnBillingMode OrElse blnAcademicMode Then
                    ' The scan stops at the first matching FieldID, so duplicate rows in dgvFields
                    ' do not matter.
                    For Each dr As DataGridViewRow In dgvFields.Rows
                        If dr.Cells("FieldID").Value = dtr("FieldID") Then
                            blnExists = True
                            Exit For
                        End If
                    Next
                    If Not blnExists Then blnOmmit = True
                Else
                    If CInt(dtr("FieldID")) >= 1200 Then blnOmmit = True
                End If
                If blnOmmit = False Then
                    ' A null ValueDescription becomes an empty string, both here and in SetFilter
                    ' below.
                    Dim objField As New BrowseFieldReservation(objFilter, dtr("FieldID"), False, Functions.Nz(dtr("ValueDescription"), String.Empty))
                    objField.AdvancedFilter = True

                    ' UDF details are applied only when the row has a UDFTypeID; SaveSavedFilters
                    ' sends that value only for UDF fields. The fourth argument is always 0 here.
                    If Not IsNull(dtr("UDFTypeID")) Then
                        objField.SetFieldUDF(dtr("UDFTypeID"), dtr("UDFDescription"), dtr("UDFFieldType"), 0, dtr("MultiSelect"))
                    End If
                    objField.SetFilter(dtr("Operator"), dtr("Value1"), dtr("Value2"), Functions.Nz(dtr("ValueDescription"), String.Empty))
                    ' Keeping the database ID stops SaveSavedFilters from inserting loaded rows
                    ' again, because it inserts only fields whose SavedFilterID is negative.
                    objField.SavedFilterID = dtr("ID")
                    aobjSavedFiltersAdd.Add(objField)
                End If
            Loop
            ' The list is refreshed after every row has been read and before the reader is closed.
            SetSavedFilterList()
            dtr.Close()
            dtr = Nothing
            da.Dispose()
            da = Nothing
            cparams = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused row of the main results grid.
    ''' </summary>
    Protected Overridable Sub OpenItem()
        OpenItem(gvData, gvData.GetFocusedDataRow)
    End Sub

    ''' <summary>
    ''' Exits silently if btnGetData is disabled. It throws a user message if no row is given. It
    ''' exits silently unless exactly one non-group row is selected. The five dropdown browse types
    ''' open directly; any other query opens only if its OpenInNavigator setting is not None.
    ''' </summary>
    Protected Overridable Sub OpenItem(ByVal gv As GridView, ByVal r As DataRow)
        Try
            If Not btnGetData.Enabled Then Exit Sub
            If r Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            ' For example, with 0 or 2 selected rows nothing opens, and with 1 selected group row
            ' nothing opens either.
            If gv.SelectedRowsCount > 1 OrElse gv.SelectedRowsCount = 0 OrElse gv.IsGroupRow(gv.GetSelectedRows(0)) Then Exit Sub

            Select Case CType(mcbBrowse.SelectedValue, BrowseType)
                Case BrowseType.Booking, BrowseType.Reservation, BrowseType.BookingFlat, BrowseType.ServiceOrder, BrowseType.ServiceOrderFlat
                Case Else
                    If objFilter.OpenInNavigator = BrowseFilter.OpenNavigatorMode.None Then
                        Throw New Exception("Selected item cannot be opened. 'Open In Navigator' is set to '(none)' for this Query.", Variables.TELLERAException)
                    End If
            End Select

            ' The browse type decides how far the navigator drills in. Reservation and Booking
            ' pass only the Reservation ID, BookingFlat adds the Booking ID, and both service
            ' order types add the Service Order ID, so the row must contain those columns.
            Select Case CType(mcbBrowse.SelectedValue, BrowseType)
                Case BrowseType.Reservation, BrowseType.Booking
                    CType(Me.MdiParent, BaseForm).NewNavigator(r("Reservation ID"))
                Case BrowseType.BookingFlat
                    CType(Me.MdiParent, BaseForm).NewNavigator(r("Reservation ID"), r("Booking ID"))
                Case BrowseType.ServiceOrder, BrowseType.ServiceOrderFlat
                    CType(Me.MdiParent, BaseForm).NewNavigator(r("Reservation ID"), r("Booking ID"), r("Service Order ID"))
                Case Else

                    ' not a dropdown browse; open according to the query's navigator setting

                    Dim dv As DataView = CType(gv.GridControl.DataSource, DataView)

                    ' This branch is reached only for the same non-dropdown types checked above,
                    ' so a None setting has already been rejected and never arrives here.
                    Select Case objFilter.OpenInNavigator
                        Case BrowseFilter.OpenNavigatorMode.Reservation
                            CType(Me.MdiParent, BaseForm).NewNavigator(r("Reservation ID"))
                        Case BrowseFilter.OpenNavigatorMode.Booking
                            CType(Me.MdiParent, BaseForm).NewNavigator(r("Reservation ID"), r("Booking ID"))
                        Case BrowseFilter.OpenNavigatorMode.ServiceOrder
                            CType(Me.MdiParent, BaseForm).NewNavigator(r("Reservation ID"), r("Booking ID"), r("Service Order ID"))
                    End Select
            End Select

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Prints the service orders selected in the main results grid.
    ''' </summary>
    Protected Sub PrintServiceOrders()
        PrintServiceOrders(gvData)
    End Sub

    ''' <summary>
    ''' Collects the Service Order ID display text of each selected row into a one-table DataSet and
    ''' passes it to Functions.ServiceOrdersReport and RunReport. The wait cursor is reset in
    ''' Finally, so it returns to the default even after an error.
    ''' </summary>
    Protected Sub PrintServiceOrders(ByVal gv As GridView)
        Try
            If gv.SelectedRowsCount = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Else
                Me.Cursor = Cursors.WaitCursor
                Dim ds As New DataSet("ServiceOrders")
                ds.Tables.Add("Data")
                ' With the Attribute mapping, the DataSet's XML form writes each ID as an
                ' attribute of its Data element instead of as a child element.
                ds.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

                For Each i As Integer In gv.GetSelectedRows
                    ' Group rows and invalid handles are skipped. A selection made only of group
                    ' rows therefore still runs the report, with an empty table.
                    If Not gv.IsGroupRow(i) Then
                        If gv.IsValidRowHandle(i) Then

                            Dim dr As DataRow = ds.Tables("Data").NewRow
                            dr("ID") = gv.GetRowCellDisplayText(i, "Service Order ID")
                            ds.Tables("Data").Rows.Add(dr)

                        End If
                    End If
                Next
                Me.Report = Functions.ServiceOrdersReport(ds)
                Me.RunReport()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Marks the matching favorite as unselected in dvwFavoriteFields and removes its grid row.
    ''' Nothing is written to the database here: SaveFavorites later compares Selected with
    ''' OriginalValue. The row filter is left set, and SaveFavorites replaces it before use.
    ''' </summary>
    Private Sub RemoveFavorite()
        Try
            If dgvFavorites.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            ' The filter is built by concatenating cell values, so both cells must hold numbers;
            ' for example, FieldID 5 and ID 12 give "FieldID = 5 AND ID = 12".
            dvwFavoriteFields.RowFilter = "FieldID = " & dgvFavorites.RowSelected.Cells("FieldID").Value & " AND ID = " & dgvFavorites.RowSelected.Cells("ID").Value
            If dvwFavoriteFields.Count <> 0 Then dvwFavoriteFields.Item(0)("Selected") = 0
            Dim s As String = dgvFavorites.RowSelected.Cells(1).Value
            dgvFavorites.Rows.Remove(dgvFavorites.RowSelected)

            ' set header count
            tabFavorites.Text = "Favorite Fields (" & dgvFavorites.Rows.Count & ")"

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cells hold, in order, the field name text (0), the BrowseFieldType (1), the advanced flag
    ''' (2) and the default-field flag (3). There is no Try block here, so exceptions reach the
    ''' caller's handler in RemoveFilter or RemoveFilterAdvancedOnly.
    ''' </summary>
    Private Sub RemoveFilterItem(ByVal r As DataGridViewRow)
        Dim blnDefaultField As Boolean = CType(r.Cells(3).Value, Boolean)
        Dim objField As BrowseField = objFilter.FindField(CType(r.Cells(1).Value, BrowseFieldType), CType(r.Cells(2).Value, Boolean), r.Cells(0).Value.ToString, False, blnDefaultField)

        If objField IsNot Nothing Then objFilter.RemoveField(objField)

        ' Advanced filter fields are only removed from objFilter; simple fields also reset the
        ' controls that fed them.
        If objField IsNot Nothing AndAlso Not objField.AdvancedFilter Then
            If objField.Field = BrowseFieldType.DateAndTimeRange Then
                calDateStart.DateSelected = DateTime.MinValue
                calDateEnd.DateSelected = DateTime.MinValue
                timStartingTime.TimeSelected = DateTime.MinValue
                timEndingTime.TimeSelected = DateTime.MinValue

                ' DateAndTimeRange and Booking_EndDate are removed as a pair. objField now points
                ' to the partner field or Nothing, and the GroupID check below uses that new
                ' value.
                objField = objFilter.FindField(BrowseFieldType.Booking_EndDate, False)
                If objField IsNot Nothing Then objFilter.RemoveField(objField)
            ElseIf objField.Field = BrowseFieldType.Booking_EndDate Then
                calDateStart.DateSelected = DateTime.MinValue
                calDateEnd.DateSelected = DateTime.MinValue
                timStartingTime.TimeSelected = DateTime.MinValue
                timEndingTime.TimeSelected = DateTime.MinValue

                objField = objFilter.FindField(BrowseFieldType.DateAndTimeRange, False)
                If objField IsNot Nothing Then objFilter.RemoveField(objField)
            ElseIf objField.Field = BrowseFieldType.DateRangeUsingSetupDate Then
                ' date range field has been removed from date range browse control; need to clear dates from dropdown
                calDateStart.DateSelected = DateTime.MinValue
                calDateEnd.DateSelected = DateTime.MinValue
                timStartingTime.TimeSelected = DateTime.MinValue
                timEndingTime.TimeSelected = DateTime.MinValue

                ' remove end date display field if setup start/end is being used for date range browse control
                If mnuBookingStartsOrEnds.Checked Then
                    ' When setup start/end dates drive the range, the companion
                    ' DateRangeUsingSetupDate entry, whose default flag is the opposite of the
                    ' removed one, goes too.
                    objField = objFilter.FindField(BrowseFieldType.DateRangeUsingSetupDate, False, Not blnDefaultField)
                    If objField IsNot Nothing Then objFilter.RemoveField(objField)
                End If
            End If
            ' Clearing a group filter resets intGroupID and either the combo or the text box,
            ' depending on the AutoFillGroupFields setting.
            If objField IsNot Nothing AndAlso objField.Field = BrowseFieldType.GroupID Then
                intGroupID = 0
                If Variables.TELLERASettings.AutoFillGroupFields Then
                    cboGroup.SelectNothing()
                Else
                    txtGroup.Text = String.Empty
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes only rows whose advanced flag (cell 2) is set. blnResetingFields is raised during
    ''' the loop, and the filter grid is rebuilt once at the end with SetFilterList.
    ''' </summary>
    Private Sub RemoveFilterAdvancedOnly()
        Try
            ' remove filters showing in datagrid that contain blnAdvancedFilter = True
            blnResetingFields = True
            For Each dr As DataGridViewRow In dgvFilter.Rows
                Dim blnAdvancedField As Boolean = dr.Cells(2).Value
                If blnAdvancedField Then RemoveFilterItem(dr)
            Next
            blnResetingFields = False
            SetFilterList()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Sub RemoveFilter()
        RemoveFilter(False)
    End Sub

    ''' <summary>
    ''' Either clears everything, including check boxes, simple-filter inputs on both the full and
    ''' the quick panel, the active tab and the focus, or removes only the selected grid rows. In
    ''' both cases blnResetingFields is held True until the grid is rebuilt by SetFilterList.
    ''' </summary>
    Protected Sub RemoveFilter(ByVal blnRemoveAll As Boolean)
        Try
            blnResetingFields = True

            ' remove a single filter or all filters depending on argument passed
            ' also reset buttons, textboxes, datagrid accordingly

            If blnRemoveAll Then
                chkUseSpecificTimes.Checked = False
                chkUseSpecificTimesQuick.Checked = False
                chkIncludeCancelled.Checked = False

                ' Each row goes through RemoveFilterItem first, and then the input control for
                ' simple fields is cleared by field type. EventTypeID has no control reset.
                ' Building/room and category/resource resets also reload their dependent lists.
                For Each dr As DataGridViewRow In dgvFilter.Rows
                    RemoveFilterItem(dr)
                    Dim blnAdvancedField As Boolean = CType(dr.Cells(2).Value, Boolean)

                    If Not blnAdvancedField Then
                        Select Case CType(dr.Cells(1).Value, BrowseFieldType)
                            Case BrowseFieldType.[ReservationFirstContact]
                                txtContact.Text = String.Empty
                            Case BrowseFieldType.EventName
                                txtEventName.Text = String.Empty
                            Case BrowseFieldType.[Building], BrowseFieldType.RoomID, BrowseFieldType.DefaultBuilding, BrowseFieldType.DefaultRoom
                                cboBuilding.SelectedValue = -1
                                SetRoomList()
                            Case BrowseFieldType.CategoryID, BrowseFieldType.ResourceID
                                cboCategory.SelectedValue = -1
                                SetResourceList()
                            Case BrowseFieldType.EventTypeID
                            Case BrowseFieldType.BookingStatus
                                cboBookingStatus.SelectedValue = -1
                            ' Both the full and the quick panels' date and time pickers are
                            ' cleared, because either panel may have supplied the range.
                            Case BrowseFieldType.DateAndTimeRange, BrowseFieldType.Booking_EndDate, BrowseFieldType.DateRangeUsingSetupDate, BrowseFieldType.BookingDateRange
                                calDateStart.DateSelected = DateTime.MinValue
                                calDateEnd.DateSelected = DateTime.MinValue
                                timStartingTime.TimeSelected = DateTime.MinValue
                                timEndingTime.TimeSelected = DateTime.MinValue
                                calDateStartQuick.DateSelected = DateTime.MinValue
                                calDateEndQuick.DateSelected = DateTime.MinValue
                                timStartingTimeQuick.TimeSelected = DateTime.MinValue
                                timEndingTimeQuick.TimeSelected = DateTime.MinValue
                            Case BrowseFieldType.GroupName
                                intGroupID = 0
                                If Variables.TELLERASettings.AutoFillGroupFields Then
                                    cboGroup.SelectedValue = -1
                                Else
                                    txtGroup.Text = String.Empty
                                End If
                        End Select
                    End If

                Next
                ' Called after the specific-time check boxes were unchecked above, so the time
                ' controls follow their new state.
                SetSpecificTimes()

                ' switch to Filter tab
                If Not tabBrowse.SelectedTab Is tabFilter Then tabBrowse.SelectedTab = tabFilter

                ' reset focus
                If pnlFilter.Visible Then
                    calDateStart.Focus()
                ElseIf pnlQuickFilter.Visible Then
                    calDateStartQuick.Focus()
                End If
            Else
                ' remove selected filter
                If dgvFilter.RowSelected Is Nothing Then
                    Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
                End If

                ' Every selected row is removed, so several filters can be removed in one call.
                For Each dr As DataGridViewRow In dgvFilter.SelectedRows
                    RemoveFilterItem(dr)
                Next
            End If
            blnResetingFields = False
            SetFilterList()

        Catch ex As Exception
            ' Cleared here too, or SetFilterSimple would skip every later change.
            blnResetingFields = False
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, with No as the default button, then queues the database IDs of the
    ''' selected rows for deletion and removes the rows from the grid. The actual delete happens in
    ''' SaveSavedFilters.
    ''' </summary>
    Private Sub RemoveSavedFilter()
        Try
            If dgvSavedFilters.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Else
                If MessageBox.Show("Is it OK to delete the selected Saved Filters?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

                ' add id to global list of saved filters to be deleted
                Dim arr As New List(Of DataGridViewRow)
                For Each dr As DataGridViewRow In dgvSavedFilters.SelectedRows
                    ' Cell 2 holds the saved filter ID. A 0 is not queued and duplicates are
                    ' skipped, so selecting rows with IDs 7 and 0 queues only 7.
                    If dr.Cells(2).Value <> 0 AndAlso Not aintSavedFiltersRemove.Contains(CInt(dr.Cells(2).Value)) Then aintSavedFiltersRemove.Add(CInt(dr.Cells(2).Value))
                    arr.Add(dr)
                Next

                ' Rows are copied to a separate list first, because removing rows from the grid
                ' changes SelectedRows while it is being enumerated.
                For Each dr As DataGridViewRow In arr
                    dgvSavedFilters.Rows.Remove(dr)
                Next

                ' set header count
                tabSavedFilters.Text = "Saved Values (" & dgvSavedFilters.Rows.Count & ")"
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The row filter leaves only favorites whose Selected value differs from OriginalValue. A row
    ''' with OriginalValue 1 is deleted and any other is inserted: 1 to 0 sends dtDelete, and 0 to 1
    ''' sends dtInsert.
    ''' </summary>
    Private Sub SaveFavorites()
        Dim da As DataAccessComponent
        Dim cparams As SqlParameterCollection

        Try
            dvwFavoriteFields.RowFilter = "OriginalValue <> Selected"
            ' Count is used as a Boolean, so any nonzero count opens the connection.
            If dvwFavoriteFields.Count Then
                da = New DataAccessComponent()
                cparams = da.ParameterCollection()

                For Each drv As DataRowView In dvwFavoriteFields
                    ' The same parameter collection is reused, so it is cleared for each row.
                    cparams.Clear()
                    If drv("OriginalValue") = 1 Then
                        cparams.Add("@EditType", SqlDbType.Int).Value = EditType.dtDelete
                    Else
                        cparams.Add("@EditType", SqlDbType.Int).Value = EditType.dtInsert
                    End If

                    cparams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                    cparams.Add("@FieldID", SqlDbType.Int).Value = drv("FieldID")
                    cparams.Add("@ID", SqlDbType.Int).Value = drv("ID")
                    da.Execute("tellera_RES_Browse_FavoriteFields", cparams)
                Next

                da.Dispose()
                da = Nothing
                cparams = Nothing

            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same select that LoadSavedFilters reads, but returns it as a DataView. With no Try
    ''' block, errors reach the caller.
    ''' </summary>
    Private Function SavedFilters() As DataView
        Dim da As New Common.DataAccessComponent
        Dim cparams As SqlParameterCollection = da.ParameterCollection

        cparams.Add("@EditType", SqlDbType.Int).Value = EditType.dtSelect
        cparams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        Dim dvwReturn As DataView = da.Retrieve("tellera_RES_Browse_SavedFilters", cparams)
        da.Dispose()
        cparams = Nothing

        Return dvwReturn
    End Function

    ''' <summary>
    ''' Writes inserts first, then deletes. Only fields created in this session (negative
    ''' SavedFilterID) are inserted, and each ID queued by RemoveSavedFilter is deleted.
    ''' </summary>
    Private Sub SaveSavedFilters()

        Try
            Dim da As New Common.DataAccessComponent
            Dim cparams As SqlParameterCollection = da.ParameterCollection

            For Each objField As BrowseField In aobjSavedFiltersAdd
                If objField.SavedFilterID < 0 Then
                    cparams.Clear()
                    cparams.Add("@EditType", SqlDbType.Int).Value = EditType.dtInsert
                    cparams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                    cparams.Add("@FieldID", SqlDbType.Int).Value = objField.Field
                    cparams.Add("@Operator", SqlDbType.Int).Value = objField.Operator
                    cparams.Add("@Value1", SqlDbType.NVarChar).Value = objField.Value1
                    cparams.Add("@Value2", SqlDbType.NVarChar).Value = objField.Value2

                    ' pass value description for lookup values
                    If objField.Field = BrowseFieldType.RoomID OrElse objField.Field = BrowseFieldType.RoomGroupID OrElse objField.Field = BrowseFieldType.GroupID OrElse objField.FieldType = BrowseField.FieldDataType.List OrElse objField.FieldType = BrowseField.FieldDataType.ParentChildComboBox OrElse objField.UDFFieldType = UDFFieldType.TimeZone OrElse objField.FieldType = BrowseField.FieldDataType.ParentChildComboBox2 Then
                        cparams.Add("@ValueDescription", SqlDbType.NVarChar).Value = objField.ValueDescription
                    End If

                    ' The UDF type is stored only for UDF fields; on load, its presence is what
                    ' triggers SetFieldUDF.
                    If objField.UDF Then
                        cparams.Add("@UDFTypeID", SqlDbType.Int).Value = objField.UDFID
                    End If
                    da.Execute("tellera_RES_Browse_SavedFilters", cparams)
                End If
            Next

            ' Deletes send only the edit type and the saved filter ID.
            For Each i As Integer In aintSavedFiltersRemove
                cparams.Clear()
                cparams.Add("@EditType", SqlDbType.Int).Value = EditType.dtDelete
                cparams.Add("@ID", SqlDbType.Int).Value = i
                da.Execute("tellera_RES_Browse_SavedFilters", cparams)
            Next

            da.Dispose()
            da = Nothing
            cparams = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#Region " Advanced Filters "

    ''' <summary>
    ''' Both overloads forward to the six-argument version, filling each argument they do not take
    ''' with -9999, an empty string or False.
    ''' </summary>
    Private Sub SetAdvancedFieldFilter()
        SetAdvancedFieldFilter(-9999, -9999, String.Empty, -9999, False, False)
    End Sub

    Private Sub SetAdvancedFieldFilter(ByVal intSelectedField As BrowseFieldType, ByVal blnEditingFilter As Boolean)
        SetAdvancedFieldFilter(intSelectedField, -9999, String.Empty, -9999, False, blnEditingFilter)
    End Sub

#End Region

End Class
