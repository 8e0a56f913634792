' Builds the lists and settings that drive the browse form's filter area and runs bulk actions on
' the selected service orders. On the filter side, it fills the active-filter and saved-values
' grids and cascades the building selection into the room combo and the category selection into
' the resource combo. It also switches between the quick and standard filter panels, shows the
' specific-time fields, and lays out the tab control and buttons from the form size. Both bulk
' actions follow the same steps: check the selection, call ValidateServiceOrders, get a
' confirmation, collect the service order IDs from the selected non-group rows, and run a stored
' procedure. Each then calls RefreshData and reselects the same IDs. SetServiceOrderDetails shows
' the detail panel only when exactly one non-group row is selected.
Imports TELLERA.Common.Globals

Partial Public Class frmBrowse
    Inherits Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Rebuilds dgvFilter from objFilter.Fields, adding one row for each field whose
    ''' FilterDescription is not empty. FieldID, AdvancedFilter and BookingDateEnd travel with each
    ''' row so a selected summary line can be traced back to its field.
    ''' </summary>
    Private Sub SetFilterList()
        Dim objField As BrowseField
        Dim objData As New DataTable("Data")
        Dim objRow As DataRow

        objData.Columns.Add(New DataColumn("Filter Summary", Type.GetType("System.String")))
        objData.Columns.Add(New DataColumn("FieldID", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("AdvancedFilter", Type.GetType("System.Boolean")))
        objData.Columns.Add(New DataColumn("BookingDateEnd", Type.GetType("System.Boolean")))

        ' The grid is unbound here and bound only once the new table is complete.
        dgvFilter.DataSource = Nothing

        For Each objField In objFilter.Fields
            If objField.FilterDescription <> String.Empty Then
                ' Outside the calendar every described field is listed. In the calendar, a field
                ' is listed only when neither billing nor academic mode is on and the field is
                ' neither BookedCategoryId nor BookingTime. For example, in the calendar with both
                ' modes off, a BookingTime filter is left out, while a room filter is listed.
                If Not blnCalendar OrElse (Not blnBillingMode AndAlso Not blnAcademicMode AndAlso objField.Field <> Common.Constants.BrowseFieldType.BookedCategoryId _
                        AndAlso objField.Field <> Common.Constants.BrowseFieldType.BookingTime) Then
                    objRow = objData.NewRow
                    objRow("Filter Summary") = objField.FilterDescription
                    objRow("FieldID") = objField.Field
                    objRow("AdvancedFilter") = objField.AdvancedFilter
                    objRow("BookingDateEnd") = objField.BookingDateEnd
                    objData.Rows.Add(objRow)
                End If
            End If
        Next

        dgvFilter.DataSource = New DataView(objData)
        ' Only the summary column is made unsortable, so rows keep the order of objFilter.Fields.
        dgvFilter.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
    End Sub

    ''' <summary>
    ''' Uses the non-resource-calendar path, so in the calendar the reduced BrowseTypes(False) list
    ''' is bound.
    ''' </summary>
    Protected Overridable Sub SetFilterMode()
        SetFilterMode(False)
    End Sub

    ''' <summary>
    ''' The Static intPreviousFilterMode keeps its value between calls, so the rebuild runs only
    ''' when the mode has changed since the last run. The DataSource Is Nothing test makes the first
    ''' call rebuild even when the current mode equals the static's default value.
    ''' </summary>
    Protected Overridable Sub SetFilterMode(ByVal blnResourceCalendar As Boolean)
        Static intPreviousFilterMode As BrowseFilterMode
        Dim intBrowseType As Common.Constants.BrowseType

        Try
            If intCurrentFilterMode <> intPreviousFilterMode OrElse mcbBrowse.DataSource Is Nothing Then
                intPreviousFilterMode = intCurrentFilterMode
                ' The selected browse type is saved before the combo is rebound and written back
                ' afterwards, so the user's choice survives the new DataSource. A Nothing
                ' selection converts to 0.
                intBrowseType = CType(mcbBrowse.SelectedValue, Int32)
                If Not objFilter Is Nothing Then
                    ' Any filter already built is removed before the list of browse types is
                    ' rebuilt.
                    RemoveFilter(True)
                End If
                If blnCalendar AndAlso Not blnResourceCalendar Then
                    mcbBrowse.DataSource = BrowseTypes(False)
                Else
                    mcbBrowse.DataSource = BrowseTypes()
                End If
                mcbBrowse.DisplayMember = "Description"
                mcbBrowse.ValueMember = "ID"
                mcbBrowse.SelectedValue = intBrowseType
                tabBrowse.SelectedTab = tabFilter
                ' Each mode shows its own panel, hides the other, and puts focus on that panel's
                ' start date. Any other mode leaves both panels unchanged.
                Select Case intCurrentFilterMode
                    Case BrowseFilterMode.QuickMode
                        pnlQuickFilter.Visible = True
                        pnlFilter.Visible = False
                        Me.ActiveControl = calDateStartQuick
                    Case BrowseFilterMode.Standard
                        pnlQuickFilter.Visible = False
                        pnlFilter.Visible = True
                        Me.ActiveControl = calDateStart
                End Select
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the room combo from the current building selection. The labels change with
    ''' BuildingViewType; in ShowArea the second combo lists buildings inside the chosen area, so
    ''' its label uses the building title.
    ''' </summary>
    Private Sub SetRoomList()
        Dim objTable As DataView
        Dim objView As DataView
        Dim objBuildingView As DataView

        Try
            'SET THE BUILDING LABEL
            Select Case cboBuilding.BuildingViewType
                Case Common.Constants.BuildingViewType.Full
                    lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"

                Case Common.Constants.BuildingViewType.HideBuilding
                    lblBuilding.Text = "View:"

                Case Common.Constants.BuildingViewType.ShowArea
                    lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & ":"

            End Select

            ' Either of these values empties and disables the room combo, so neither one is ever
            ' passed to Common.List.Rooms.
            If cboBuilding.SelectedValue = -1 OrElse cboBuilding.SelectedValue = -9999 Then
                cboRoom.DataSource = Nothing
                lblRoom.Enabled = False
                cboRoom.Enabled = False
            Else
                'SET THE ROOM LABEL
                lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & ":"

                Select Case cboBuilding.BuildingViewType
                    Case Common.Constants.BuildingViewType.Full
                        objTable = Common.List.Rooms(CInt(cboBuilding.SelectedValue), True, False, Variables.TELLERAUser.ID, False, True)
                        cboRoom.DataSource = objTable
                    Case Common.Constants.BuildingViewType.HideBuilding
                        objView = Common.List.Rooms(Common.Constants.RoomParentType.Building, CInt(cboBuilding.SelectedValue), -1, Variables.TELLERAUser.ID, Common.Constants.ViewType.BuildingView)
                        ' Keeps only rows whose Selected column is not zero.
                        objView.RowFilter = "Selected <> 0"
                        cboRoom.DataSource = objView
                    Case Common.Constants.BuildingViewType.ShowArea
                        objBuildingView = Common.List.Rooms(Common.Constants.RoomParentType.Building, CInt(cboBuilding.SelectedValue), -1, Variables.TELLERAUser.ID, Common.Constants.ViewType.AreaView)
                        objBuildingView.RowFilter = "Selected <> 0"
                        cboRoom.DataSource = objBuildingView
                        lblRoom.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
                End Select

                cboRoom.DisplayMember = "Description"
                cboRoom.ValueMember = "ID"
                ' After binding, the selection is set to -1 so no room is preselected.
                cboRoom.SelectedValue = -1
                cboRoom.Enabled = True
                lblRoom.Enabled = True

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables the resource combo only for categories whose type code is CAT, RSO or RES. For
    ''' example, a category with code RSO and ID 12 loads Common.List.Resources(12, True, True),
    ''' while any other code clears and disables the combo.
    ''' </summary>
    Private Sub SetResourceList()
        Dim blnShowResource As Boolean

        Try
            ' blnShowResource starts False and is set only here, so an EMSIDNothing selection
            ' always falls through to the disabled branch.
            If Not cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Select Case DirectCast(cboCategory.SelectedItem, DataRowView)("ResourceCategoryTypeCode").ToString()
                    Case "CAT", "RSO", "RES"
                        blnShowResource = True
                    Case Else
                        blnShowResource = False
                End Select
            End If
            If cboCategory.CheckValueSelected = -1 OrElse cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing OrElse blnShowResource = False Then
                cboResource.DataSource = Nothing
                cboResource.Enabled = False
                lblResource.Enabled = False
            Else
                cboResource.DataSource = Common.List.Resources(CInt(cboCategory.SelectedValue), True, True)
                cboResource.DisplayMember = "Description"
                cboResource.ValueMember = "ID"
                cboResource.SelectedValue = -1
                cboResource.Enabled = True
                lblResource.Enabled = True

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Lists each saved value from aobjSavedFiltersAdd unless its SavedFilterID appears in
    ''' aintSavedFiltersRemove. Items removed this way stay out of the grid without being deleted
    ''' from the add list.
    ''' </summary>
    Private Sub SetSavedFilterList()
        Dim objField As BrowseField
        Dim objData As New DataTable("Data")
        Dim objRow As DataRow


        objData.Columns.Add(New DataColumn("Filter", Type.GetType("System.String")))
        objData.Columns.Add(New DataColumn("FieldID", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("SavedFilterID", Type.GetType("System.Int32")))

        dgvSavedFilters.DataSource = Nothing

        For Each objField In aobjSavedFiltersAdd
            If Not aintSavedFiltersRemove.Contains(objField.SavedFilterID) Then
                objRow = objData.NewRow
                objRow("Filter") = objField.FilterDescription
                objRow("FieldID") = objField.Field
                objRow("SavedFilterID") = objField.SavedFilterID
                objData.Rows.Add(objRow)
            End If
        Next

        dgvSavedFilters.DataSource = New DataView(objData)
        ' The tab caption counts the grid's rows after binding. For example, three added values
        ' with one of them in the remove list give "Saved Values (2)".
        tabSavedFilters.Text = "Saved Values (" & dgvSavedFilters.Rows.Count & ")"

    End Sub

    ''' <summary>
    ''' Works only on the controls of the current filter mode. The times panel follows its checkbox.
    ''' The reset panel moves 4 pixels to the right of the times panel when that panel is visible,
    ''' or takes its left edge when it is hidden.
    ''' </summary>
    Protected Overridable Sub SetTimes()

        Try
            Select Case intCurrentFilterMode
                Case BrowseFilterMode.QuickMode

                    pnlTimesQuick.Visible = chkUseSpecificTimesQuick.Checked

                    If pnlTimesQuick.Visible Then
                        pnlQuickReset.Left = pnlTimesQuick.Left + pnlTimesQuick.Width + 4
                    Else
                        pnlQuickReset.Left = pnlTimesQuick.Left
                    End If

                    ' The user's default start and end times are applied only when both times are
                    ' empty (Nothing or 1/2/1900). For example, a start time already set to 9:00
                    ' with an empty end leaves both unchanged.
                    If chkUseSpecificTimesQuick.Checked = True Then
                        'SET THE STARTING TIME TO THE USER DEFAULT
                        If timStartingTimeQuick.TimeSelected = CDate(Nothing) OrElse timStartingTimeQuick.TimeSelected = #1/2/1900# Then
                            'SET THE ENDING TIME TO THE USER DEFAULT
                            If timEndingTimeQuick.TimeSelected = CDate(Nothing) OrElse timEndingTimeQuick.TimeSelected = #1/2/1900# Then
                                timStartingTimeQuick.TimeSelected = Variables.TELLERAUser.DefaultStartTime
                                timEndingTimeQuick.TimeSelected = Variables.TELLERAUser.DefaultEndTime
                            End If
                        End If
                    End If

                Case BrowseFilterMode.Standard

                    pnlTimes.Visible = chkUseSpecificTimes.Checked

                    If pnlTimes.Visible Then
                        pnlFilterReset.Left = pnlTimes.Left + pnlTimes.Width + 4
                    Else
                        pnlFilterReset.Left = pnlTimes.Left
                    End If

                    If chkUseSpecificTimes.Checked = True Then
                        'SET THE STARTING TIME TO THE USER DEFAULT
                        If timStartingTime.TimeSelected = CDate(Nothing) OrElse timStartingTime.TimeSelected = #1/2/1900# Then
                            'SET THE ENDING TIME TO THE USER DEFAULT
                            If timEndingTime.TimeSelected = CDate(Nothing) OrElse timEndingTime.TimeSelected = #1/2/1900# Then
                                timStartingTime.TimeSelected = Variables.TELLERAUser.DefaultStartTime
                                timEndingTime.TimeSelected = Variables.TELLERAUser.DefaultEndTime
                            End If
                        End If
                    End If

            End Select
        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sizes the tab control from the form and places the buttons just below it. For example, an
    ''' 800 by 600 form on version 6 or later gives a 776 by 506 tab control, or 486 high at 120
    ''' DPI.
    ''' </summary>
    Protected Overridable Sub AlignControls()

        Try
            If Environment.OSVersion.Version.Major < 6 Then
                'ADDITIONAL SIZING FOR 32-BIT WINDOWS XP 
                tabBrowse.Width = Me.Width - 16
            Else
                'ADDITIONAL SIZING FOR 64-BIT WINDOWS 7 AND VISTA
                tabBrowse.Width = Me.Width - 24
            End If

            tabBrowse.Height = Me.Height - 94

            'MODIFY HEIGHT OF TAB CONTROL IF DPI IS 120%
            If Not Variables.TELLERASettings Is Nothing Then
                ' The check for Nothing above protects this line, which runs before settings are
                ' loaded otherwise.
                If Variables.TELLERASettings.DPISettings = 120 Then
                    tabBrowse.Height -= 20
                End If
            End If

            ' btnClose and btnEdit share a row 4 pixels under the tab control. btnGetData is
            ' right-aligned with the tab's right edge, and btnFilter sits 4 pixels to its left.
            btnClose.Left = tabBrowse.Left
            btnClose.Top = tabBrowse.Top + tabBrowse.Height + 4
            btnEdit.Top = btnClose.Top

            btnGetData.Left = tabBrowse.Left + tabBrowse.Width - btnGetData.Width
            btnFilter.Left = btnGetData.Left - btnFilter.Width - 4
            btnFilter.Top = btnEdit.Top
            btnGetData.Top = btnClose.Top

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' blnResetMonth is True only while GetData runs after the filter is reinitialised, and is
    ''' cleared straight afterwards.
    ''' </summary>
    Protected Overridable Sub RefreshData()
        Me.InitializeFilter()
        blnResetMonth = True
        Me.GetData()
        blnResetMonth = False
    End Sub

    ''' <summary>
    ''' Returns its results only through the ByRef arguments. strError is set on failure; otherwise
    ''' the category ID and name are set. Without the ServiceOrderManagement right it sets the error
    ''' and returns before any database call.
    ''' </summary>
    Private Sub ValidateServiceOrders(ByRef strError As String, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, _
                                      ByRef intCategoryID As Integer, ByRef strCategory As String, _
                                      ByVal blnCheckReviewable As Boolean, ByVal blnCheckCategoryState As Boolean)
        Dim aintServiceOrderIDs As New List(Of Integer)
        Dim objData As Common.DataAccessComponent
        Dim objParameters As SqlClient.SqlParameterCollection
        Dim objRow As DataTableReader

        If Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ServiceOrderManagement) = False Then
            strError = "One or more Service Orders are locked or you do not have access."
            Exit Sub
        End If

        objData = New Common.DataAccessComponent
        objParameters = objData.ParameterCollection

        'SET THE SERVICE ORDER ID LIST
        For Each i As Integer In gv.GetSelectedRows
            ' Group rows and invalid handles are skipped. The ID comes from the displayed text of
            ' the Service Order ID column, so CInt needs that text to be a plain integer.
            If gv.IsGroupRow(i) = False AndAlso gv.IsValidRowHandle(i) = True Then
                aintServiceOrderIDs.Add(CInt(gv.GetRowCellDisplayText(i, "Service Order ID")))
            End If
        Next

        objParameters.Add("@ServiceOrderList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(aintServiceOrderIDs, "ServiceOrders")
        objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
        objParameters.Add("@CheckReviewable", SqlDbType.Bit).Value = blnCheckReviewable
        objParameters.Add("@CheckCategoryState", SqlDbType.Bit).Value = blnCheckCategoryState
        objRow = objData.ExecuteReader("tellera_RES_ServiceOrderValidation", objParameters)
        ' Only the first returned row is read. When no row comes back, all the ByRef values stay
        ' as the caller set them.
        If objRow.Read Then
            If Functions.Nz(objRow("Error"), String.Empty) <> String.Empty Then
                strError = CStr(objRow("Error"))
            Else
                ' A null CategoryID becomes 0 and a null Category becomes an empty string.
                intCategoryID = CInt(Functions.Nz(objRow("CategoryID"), 0))
                strCategory = CStr(Functions.Nz(objRow("Category"), String.Empty))
            End If
        End If

        objRow.Close()
        objRow = Nothing
        objData.Dispose()
        objData = Nothing
        objParameters = Nothing

    End Sub

    ''' <summary>
    ''' Applies to the form's main grid, gvData.
    ''' </summary>
    Protected Overridable Sub MarkSOAsReviewed(ByVal blnReviewed As Boolean)
        MarkSOAsReviewed(blnReviewed, gvData)
    End Sub

    ''' <summary>
    ''' Marks every selected service order as reviewed or unreviewed in one stored procedure call.
    ''' The ID list is built again here and kept after the update so that SelectGridViewRows can
    ''' reselect those orders once RefreshData has reloaded the grid.
    ''' </summary>
    Protected Sub MarkSOAsReviewed(ByVal blnReviewed As Boolean, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim aintServiceOrderIDs As List(Of Integer)
        Dim objData As Common.DataAccessComponent
        Dim objParameters As SqlClient.SqlParameterCollection
        Dim intCategoryID As Integer
        Dim strCategory As String
        Dim strError As String
        Dim strAction As String

        Try
            If gv.SelectedRowsCount = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            strCategory = String.Empty
            strError = String.Empty
            strAction = "Reviewed"
            If blnReviewed = False Then
                strAction = "Unreviewed"
            End If

            ' Validation asks for the reviewable check but not the category state check. The
            ' category values it returns are not used here.
            ValidateServiceOrders(strError, gv, intCategoryID, strCategory, True, False)
            If strError <> String.Empty Then
                Throw New Exception(strError, Variables.TELLERAException)
            End If

            ' No is the default button. Answering No leaves before any database work.
            If MessageBox.Show("Are you sure you want to mark the selected Service Orders as '" & strAction & "'?", "Mark As " & strAction, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            aintServiceOrderIDs = New List(Of Integer)

            'PERFORM RESERVATION UPDATE FOR SELECTED SERVICE ORDER
            objData = New Common.DataAccessComponent
            objParameters = objData.ParameterCollection

            For Each intRow As Integer In gv.GetSelectedRows
                If gv.IsGroupRow(intRow) = False AndAlso gv.IsValidRowHandle(intRow) = True Then
                    aintServiceOrderIDs.Add(CInt(gv.GetRowCellDisplayText(intRow, "Service Order ID")))
                End If
            Next

            objParameters.Add("@ServiceOrderList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(aintServiceOrderIDs, "ServiceOrders")
            ' The procedure receives both the user's name and ID along with the reviewed flag.
            objParameters.Add("@UserName", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            objParameters.Add("@Reviewed", SqlDbType.Bit).Value = blnReviewed
            objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            objData.Execute("tellera_RES_ServiceOrders_MarkAsReviewed", objParameters)
            objData.Dispose()
            objData = Nothing
            objParameters = Nothing

            Me.RefreshData()

            Common.BaseObjects.Functions.SelectGridViewRows(gv, "Service Order ID", aintServiceOrderIDs)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies to the form's main grid, gvData.
    ''' </summary>
    Protected Overridable Sub ChangeCategoryState()
        ChangeCategoryState(gvData)
    End Sub

    ''' <summary>
    ''' Changes the category state of every selected service order. The validation checks the
    ''' category state, and the category it returns seeds frmChangeCategoryState. Only an OK result
    ''' runs the update with the chosen CategoryStateID; cancelling updates nothing.
    ''' </summary>
    Protected Sub ChangeCategoryState(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim objForm As frmChangeCategoryState
        Dim aintServiceOrderIDs As List(Of Integer)
        Dim objData As Common.DataAccessComponent
        Dim objParameters As SqlClient.SqlParameterCollection
        Dim intCategoryID As Integer
        Dim strCategory As String
        Dim strError As String

        Try
            If gv.SelectedRowsCount = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            strCategory = String.Empty
            strError = String.Empty

            ValidateServiceOrders(strError, gv, intCategoryID, strCategory, False, True)
            If strError <> String.Empty Then
                Throw New Exception(strError, Variables.TELLERAException)
            End If

            objForm = New frmChangeCategoryState(intCategoryID, strCategory)
            If objForm.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                aintServiceOrderIDs = New List(Of Integer)
                'PERFORM RESERVATION UPDATE FOR SELECTED SERVICE ORDER
                objData = New Common.DataAccessComponent
                objParameters = objData.ParameterCollection

                For Each intRow As Integer In gv.GetSelectedRows
                    If gv.IsGroupRow(intRow) = False AndAlso gv.IsValidRowHandle(intRow) = True Then
                        aintServiceOrderIDs.Add(CInt(gv.GetRowCellDisplayText(intRow, "Service Order ID")))
                    End If
                Next

                objParameters.Add("@ServiceOrderList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(aintServiceOrderIDs, "ServiceOrders")
                objParameters.Add("@UserName", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                ' The state comes from the dialog, which is disposed only after this value has
                ' been read.
                objParameters.Add("@StateID", SqlDbType.Int).Value = objForm.CategoryStateID
                objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                objData.Execute("tellera_RES_ServiceOrders_ChangeState", objParameters)
                objData.Dispose()
                objData = Nothing
                objParameters = Nothing

                Me.RefreshData()
                Common.BaseObjects.Functions.SelectGridViewRows(gv, "Service Order ID", aintServiceOrderIDs)

            End If

            objForm.Dispose()
            objForm = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the detail panel only when exactly one row is selected and it is not a group row; any
    ''' other selection collapses it. The service order is loaded from the focused data row's ID,
    ''' while the group test uses the first selected row.
    ''' </summary>
    Private Sub SetServiceOrderDetails()
        Dim objServiceOrder As ServiceOrder
        Dim objNode As Common.Controls.ServiceOrderNode

        Try
            If gvData.SelectedRowsCount = 1 Then
                If gvData.IsGroupRow(gvData.GetSelectedRows(0)) = False Then
                    objServiceOrder = New ServiceOrder
                    objServiceOrder.Load(CInt(gvData.GetFocusedDataRow("Service Order ID")))

                    objNode = New Common.Controls.ServiceOrderNode
                    objNode.ID = objServiceOrder.ID
                    objNode.Refresh = True
                    ' dgvItems is cleared before its hidden and time column lists are filled, and
                    ' DataSource is assigned last, after all the settings are in place.
                    dgvItems.Clear(True)
                    dgvItems.HiddenColumns.Add(1)
                    dgvItems.NavigatorNode = objNode
                    dgvItems.ListType = Common.Constants.NavigatorListType.ServiceOrderDetails
                    objNode.CategoryType = objServiceOrder.CategoryType
                    ' The number of visible columns depends on the category type: 4 for housing
                    ' and guest, 8 for catering and 5 otherwise. Guest orders also treat columns 1
                    ' and 2 as times.
                    Select Case objServiceOrder.CategoryType
                        Case Common.Constants.CategoryType.HousingEvent, Common.Constants.CategoryType.Housing
                            dgvItems.ColumnsVisible = 4
                        Case Common.Constants.CategoryType.Catering
                            dgvItems.ColumnsVisible = 8
                        Case Common.Constants.CategoryType.Guest
                            dgvItems.ColumnsVisible = 4
                            dgvItems.TimeColumns.Add(1)  'STARTING TIME
                            dgvItems.TimeColumns.Add(2)  'ENDING TIME
                        Case Else
                            dgvItems.ColumnsVisible = 5
                    End Select
                    dgvItems.DataSource = objNode.GetServiceOrderDetails()

                    splResults.Panel2Collapsed = False

                Else
                    splResults.Panel2Collapsed = True

                End If
            Else
                ' SERVICE ORDER DETAILS ALWAYS REMAINS COLLAPSED WHEN MULTIPLE ITEMS ARE SELECTED
                splResults.Panel2Collapsed = True

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies to the form's main grid, gvData.
    ''' </summary>
    Protected Overridable Sub SetControls()
        SetControls(gvData)
    End Sub

End Class
