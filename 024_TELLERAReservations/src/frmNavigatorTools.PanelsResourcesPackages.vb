' Sets up the third and fourth steps of a reservation tool dialog and fills the resource and
' package lists used by the resource panel. SetPanel3 reads the chosen category row and shows the
' detail panel that matches its type code. For resource codes it clears the cached views and then
' calls SetResources and SetPackages, which rebuild the lists from the form-level fields
' dvwResources, dvwResourcesSelected, dstSelections, dvwPackages and intSelectedCategoryID. In
' ChangeRoom mode SetPanel3 shows candidate times, and SetPanel4 then uses the chosen time row to
' fill the room search criteria, applying stored course preferences where the row has them. Both
' panel methods finish by rebuilding the window caption.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.BaseObjects
Imports TELLERA.AppFacadeTranslator
Imports List = TELLERA.Common.List

Partial Public Class frmNavigatorTools
    Inherits GenericForm

#Region "Private - Setup Panels"

    ''' <summary>
    ''' Expects a selected row in the category grid of the current tool, because the cells of
    ''' RowSelected are read directly.
    ''' </summary>
    Private Sub SetPanel3()

        Dim intCategoryID As Integer
        Dim blnCategoryVisitor As Boolean
        Dim strCategoryType As String = String.Empty

        ' The outer case groups the two tools that share a category grid layout. The inner case
        ' only picks which grid to read, since both grids hold the ID in column 1, the type code
        ' in column 2 and a Visitor column.
        Select Case intToolMode
            Case Tool.AddBookingDetails, Tool.AddItem
                Select Case intToolMode
                    Case Tool.AddBookingDetails
                        With dgvAddBookingDetailCategories.RowSelected
                            strCategoryType = CStr(.Cells(2).Value)
                            intCategoryID = CInt(.Cells(1).Value)
                            blnCategoryVisitor = CBool(.Cells("Visitor").Value)
                        End With
                    Case Tool.AddItem
                        With dgvAddItemCategories.RowSelected
                            strCategoryType = CStr(.Cells(2).Value)
                            intCategoryID = CInt(.Cells(1).Value)
                            blnCategoryVisitor = CBool(.Cells("Visitor").Value)
                        End With
                End Select

                ' The type code picks the panel, and RES, RSO and CAT all share the resources
                ' panel. A code that matches no case shows no detail panel, but the category
                ' panels below are still hidden.
                Select Case strCategoryType
                    Case "RES", "RSO", "CAT"  'Resources
                        pnlResources.Visible = True
                        ' Clearing both views makes SetResources reload the available list for
                        ' this category and build a new empty selected table, so no rows carry
                        ' over from a category chosen earlier.
                        dvwResources = Nothing
                        dvwResourcesSelected = Nothing
                        cboResourceGrouping.DataSource = List.CategoryGroups(intCategoryID, True, True)
                        cboResourceGrouping.DisplayMember = "Description"
                        cboResourceGrouping.ValueMember = "ID"
                        ' -1 means no grouping. SetResources reads this value and then applies
                        ' only the base resource filter.
                        cboResourceGrouping.SelectedValue = -1
                        ' Both calls read the same selected category row again rather than taking
                        ' intCategoryID as a parameter.
                        SetResources()
                        SetPackages()

                    Case "ACT" 'Activity
                        pnlActivities.Visible = True
                        timActivitiesStartTime.TimeSelected = Nothing
                        timActivitiesEndTime.TimeSelected = Nothing
                        txtActivity.Text = String.Empty
                        txtNotesActivity.Text = String.Empty
                        timActivitiesStartTime.Focus()

                    Case "ATT" 'Attendee
                        ' The attendee list depends on the category's Visitor flag. Headers are
                        ' set by position from settings, so the data source must keep this column
                        ' order, and the Attended column (6) is hidden on this panel.
                        dgvAttendees.DataSource = Attendees(blnCategoryVisitor)

                        dgvAttendees.Columns(0).HeaderText = TELLERASettings.SODAttendeeName
                        dgvAttendees.Columns(1).HeaderText = TELLERASettings.SODAttendeeCompanyName
                        dgvAttendees.Columns(2).HeaderText = TELLERASettings.SODAttendeeEmailAddress
                        dgvAttendees.Columns(3).HeaderText = TELLERASettings.SODAttendeePhone
                        dgvAttendees.Columns(4).HeaderText = TELLERASettings.SODAttendeeNotes
                        dgvAttendees.Columns(5).HeaderText = TELLERASettings.SODAttendeeVisitor
                        dgvAttendees.Columns(6).HeaderText = TELLERASettings.SODAttendeeAttended
                        dgvAttendees.Columns(6).Visible = False

                        pnlAttendees.Visible = True

                    Case "NOT" 'Notes
                        pnlNotes.Visible = True
                        ' New note lines and new room charge lines both start at sequence 100.
                        txtSequenceNote.Value = 100
                        txtNotesNote.Text = String.Empty
                        txtSequenceNote.Focus()

                    Case "ROM" 'Room
                        pnlRoomCharge.Visible = True
                        ' The pricing method list is bound only on the first visit. Later visits
                        ' keep that binding and only reset the values below.
                        If cboPricingMethodRoom.DataSource Is Nothing Then
                            cboPricingMethodRoom.DataSource = LocalList.PricingMethods()
                            cboPricingMethodRoom.DisplayMember = "Description"
                            cboPricingMethodRoom.ValueMember = "ID"
                        End If

                        txtSequenceRoom.Value = 100
                        txtNotesRoom.Text = String.Empty
                        ' A new room charge starts as DontApply with every amount at zero.
                        ' SetRoomPricing is called only after this reset.
                        cboPricingMethodRoom.SelectedValue = Constants.PricingMethod.DontApply
                        txtDiscountPercentRoom.Value = 0
                        txtUnitPriceRoom.Value = 0
                        txtMinimumChargeRoom.Value = 0
                        txtMaxChargeRoom.Value = 0
                        txtHalfDayPriceRoom.Value = 0
                        txtFullDayPriceRoom.Value = 0
                        txtHoursRoom.Value = 0
                        txtFlatAmountRoom.Value = 0

                        txtSequenceRoom.Focus()
                        SetRoomPricing()

                End Select

                ' Both category panels are hidden whichever tool is active, so only the detail
                ' panel shown above stays visible.
                Me.pnlAddBookingDetails.Visible = False
                Me.pnlAddItem.Visible = False

            Case Tool.ChangeRoom

                ' With room search chosen, candidate times are computed and listed. Otherwise the
                ' search steps are skipped and the dialog goes straight to the final panel.
                If rdoRoomSearch.Checked Then
                    SetChangeRoomTimes()
                    dgvChangeRoomTimes.DataSource = dvwChangeRoomTimes
                    dgvChangeRoomTimes.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular
                    dgvChangeRoomTimes.Columns(3).HeaderText = TELLERASettings.RoomTitleSingular
                    ' Auto-sizing is skipped once column widths have been saved, so stored widths
                    ' are not replaced by a fit to the displayed cells.
                    If Not dgvChangeRoomTimes.ColumnsSaved Then
                        dgvChangeRoomTimes.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        dgvChangeRoomTimes.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
                    pnlChangeRoomTimes.Visible = True
                    dgvChangeRoomTimes.Focus()
                    pnlChangeRoomOptions.Visible = False
                Else
                    SetFinalPanel()
                End If

        End Select

        ' Rebuilt on every call. For example, reservation 1234 with strToolMode "Change Room"
        ' gives "(Reservation No. 1234) - Change Room".
        Me.Text = "(Reservation No. " & intReservationID & ") - " & strToolMode
    End Sub

    ''' <summary>
    ''' Acts only in ChangeRoom mode and relies on the time row chosen in SetPanel3's grid, where
    ''' cells 0 and 1 are the start and end times and cells 2 and 3 are the building and room.
    ''' </summary>
    Private Sub SetPanel4()
        Select Case intToolMode
            Case Tool.ChangeRoom
                pnlChangeRoomSearch.Visible = True
                With dgvChangeRoomTimes.RowSelected
                    ' Shows the building, room and time range, with both times formatted by the
                    ' user's time format.
                    lblRoomTime.Text = CStr(.Cells(2).Value & " - " & .Cells(3).Value & " " & Format(.Cells(0).Value, TELLERAUser.FormatTime) & " to " & Format(.Cells(1).Value, TELLERAUser.FormatTime))
                    dgvChangeRoomBookings.DataSource = ChangeRoomBookings()

                    ' The header carries the booking count, so 5 rows give "Date (5)".
                    dgvChangeRoomBookings.Columns(0).HeaderText = "Date (" & dgvChangeRoomBookings.Rows.Count & ")"
                    If Not dgvChangeRoomBookings.ColumnsSaved Then
                        dgvChangeRoomBookings.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If

                    ' The lookup lists are loaded only once, with a null DataSource on cboBuilding
                    ' acting as the flag for all of these combos and the features grid. Coming
                    ' back to this panel therefore keeps the criteria entered before.
                    If cboBuilding.DataSource Is Nothing Then
                        ' The visible list follows the user's default building view type. All
                        ' three lists are also given to the combo so it can switch view type
                        ' later, as the course preference code below does.
                        Select Case TELLERAUser.DefaultBuildingType
                            Case Constants.BuildingViewType.Areas
                                cboBuilding.DataSource = List.Areas(TELLERAUser.ID, False)
                            Case Constants.BuildingViewType.Buildings
                                cboBuilding.DataSource = List.Buildings(True, False, TELLERAUser.ID)
                            Case Constants.BuildingViewType.Views
                                cboBuilding.DataSource = List.Views(True, TELLERAUser.ID, False)
                        End Select

                        cboBuilding.Buildings = List.Buildings(True, False, TELLERAUser.ID)
                        cboBuilding.Areas = List.Areas(TELLERAUser.ID, False)
                        cboBuilding.Views = List.Views(True, TELLERAUser.ID, False)

                        cboBuilding.BuildingViewType = TELLERAUser.DefaultBuildingType
                        cboBuilding.SelectedValue = TELLERAUser.DefaultBuildingID

                        SetBuildingLabel()

                        cboRoomType.DataSource = List.RoomTypes(False, True)
                        ' Floors depend on the building, so they are loaded only after the
                        ' building selection has been set.
                        cboFloor.DataSource = List.Floors(False, True, CInt(cboBuilding.SelectedValue))
                        cboSetupType.DataSource = List.SetupTypes(False, True, False)
                        cboStatus.DataSource = List.Statuses(False, TELLERAUser.ID)
                        dgvChangeRoomFeatures.DataSource = List.Features()

                        ' 02/29/2008 - We are going to always set the status to the original status that the 
                        ' booking had. This will take care of the cases where the first time user chooses 
                        ' a room the system changes the status to tentative for example.
                        If intOldStatusID Then
                            cboStatus.SelectedValue = intOldStatusID
                            ' If setting the old status leaves the combo in a multiple-selection
                            ' state, the selection is cleared instead.
                            If cboStatus.CheckValueSelected = Constants.CheckValues.MultipleSelected Then
                                cboStatus.SelectNothing()
                            End If
                        Else
                            cboStatus.SelectNothing()
                        End If
                    End If

                    ' Rows with a nonzero CourseDatesID get their criteria prefilled from that
                    ' course date's stored preferences. Unlike the one-time list load above, this
                    ' runs every time the panel is entered.
                    If .Cells("CourseDatesID").Value <> 0 Then
                        Dim dac As DataAccessComponent
                        Dim spc As SqlClient.SqlParameterCollection
                        Dim drr As DataTableReader

                        Dim intBuildingID As Integer
                        Dim intRoomTypeID As Integer
                        Dim arrFeatureIDs As New List(Of Integer)

                        dac = New DataAccessComponent
                        spc = dac.ParameterCollection
                        spc.Add("@ID", SqlDbType.Int).Value = .Cells("CourseDatesID").Value
                        drr = dac.ExecuteReader("tellera_RES_CourseDatesPreferences", spc)
                        ' PreferenceType 0 is a building, 2 a room type and 3 a feature. Features
                        ' can repeat, so they are collected in a list. For types 0 and 2 the last
                        ' row read wins, and other types are ignored.
                        While drr.Read
                            Select Case CInt(drr("PreferenceType"))
                                Case 0 'Building
                                    intBuildingID = CInt(drr("PreferenceValue"))
                                Case 2 'RoomType
                                    intRoomTypeID = CInt(drr("PreferenceValue"))
                                Case 3 'Features
                                    arrFeatureIDs.Add(CInt(drr("PreferenceValue")))
                            End Select
                        End While
                        ' The reader and data access component are closed and released before any
                        ' controls are changed.
                        drr.Close()
                        drr = Nothing
                        dac.Dispose()
                        dac = Nothing
                        spc = Nothing

                        ' A building preference switches the combo to the Buildings view, so the
                        ' ID is matched against the buildings list. With no preference (0), the
                        ' user's default view and building are used.
                        If intBuildingID <> 0 Then
                            cboBuilding.BuildingViewType = Constants.BuildingViewType.Buildings
                            cboBuilding.SelectedValue = intBuildingID
                        Else
                            cboBuilding.BuildingViewType = TELLERAUser.DefaultBuildingType
                            cboBuilding.SelectedValue = TELLERAUser.DefaultBuildingID
                        End If
                        SetBuildingLabel()

                        ' -1 clears the room type when the course has no room type preference.
                        If intRoomTypeID <> 0 Then
                            cboRoomType.SelectedValue = intRoomTypeID
                        Else
                            cboRoomType.SelectedValue = -1
                        End If

                        ' Earlier feature selections are cleared, the features tab is made current
                        ' and pending messages are processed before the preferred features are
                        ' selected by ID. Afterwards the Location/Status tab is restored.
                        dgvChangeRoomFeatures.ClearSelection()
                        tabChangeRoomSearch.SelectedTab = tabFeatures
                        System.Windows.Forms.Application.DoEvents()
                        For Each id As Integer In arrFeatureIDs
                            dgvChangeRoomFeatures.SelectItem(id)
                        Next
                        tabChangeRoomSearch.SelectedTab = tabLocationStatus

                        'Set initial capacity
                        cboSetupType.SelectedValue = TELLERASettings.CampusDefaultSetupTypeID
                        ' Capacity starts at the course's actual enrollment, after the campus
                        ' default setup type is chosen. SetSetupType runs last, once both values
                        ' are in place.
                        txtCapacity.Value = intCourseActualEnrollment
                        SetSetupType()
                    End If
                End With

                pnlChangeRoomTimes.Visible = False

        End Select

        Me.Text = "(Reservation No. " & intReservationID & ") - " & strToolMode
    End Sub

#End Region

#Region "Private - Available And Selected Resources"

    ''' <summary>
    ''' Fills the available resources grid and the selected items grid for the current category. The
    ''' available list is cached until SetPanel3 clears it, and the grouping combo narrows that
    ''' list.
    ''' </summary>
    Private Sub SetResources()

        Dim intCategoryID As Integer
        Dim dtb As DataTable
        Dim objCategory As TELLERA.Configuration.Category

        Try

            ' Also sets the form-level intCategoryType from the row's type code through
            ' GetCategoryType.
            Select Case intToolMode
                Case Tool.AddBookingDetails
                    intCategoryID = CInt(dgvAddBookingDetailCategories.RowSelected.Cells(1).Value)
                    intCategoryType = GetCategoryType(CStr(dgvAddBookingDetailCategories.RowSelected.Cells(2).Value))
                Case Tool.AddItem
                    intCategoryID = CInt(dgvAddItemCategories.RowSelected.Cells(1).Value)
                    intCategoryType = GetCategoryType(CStr(dgvAddItemCategories.RowSelected.Cells(2).Value))
            End Select

            ' Loads only after SetPanel3 has cleared the view. The original RowFilter is kept in
            ' strResourceFilter so a grouping condition can be added or removed later without
            ' losing it. Pricing and the category defaults (time-in-use method, notes editing) are
            ' loaded at the same point.
            If dvwResources Is Nothing Then
                dvwResources = List.Resources(intCategoryID, intRatePlanID, False, True)
                strResourceFilter = dvwResources.RowFilter
                dvwResourcePricing = ResourcePricing()
                objCategory = New TELLERA.Configuration.Category
                objCategory.Load(intCategoryID)
                intCategoryResourceBlockID = objCategory.DefaultTimeInUseMethod
                blnAllowNotesEdit = objCategory.AllowNotesEdit

            End If

            ' The selected items table lives in dstResources. Every column uses
            ' MappingType.Attribute, so writing the dataset as XML puts each row in one element
            ' with its values as attributes. The view is sorted by Sequence.
            If dvwResourcesSelected Is Nothing Then
                dstResources = New DataSet("Resources")
                dtb = New DataTable("Data")

                dtb.Columns.Add("Description", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("Quantity", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("ResourceID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("ID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("Sequence", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("OverrideDescription", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("MaintainInventory", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("Notes", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("SpecialInstructions", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("Internal", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("PricingMethodID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("DiscountPercent", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("UnitPrice", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("MinimumCharge", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("MaxCharge", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("FlatAmount", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("HalfDayPrice", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("FullDayPrice", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("Hours", Type.GetType("System.Single")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("ResourceBlockID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("PackageID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute

                dvwResourcesSelected = New DataView
                dvwResourcesSelected.Table = dtb
                dvwResourcesSelected.Sort = "Sequence"

                dstResources.Tables.Add(dtb)

                'Used to save the changes and go back or to save the changes and continue 
                dstSelections = New DataSet("Selections")
                dtb = dstSelections.Tables.Add("Data")
                dtb.Columns.Add("SODID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                dtb.Columns.Add("ItemID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
            End If

            Dim intGroupingID As Integer

            ' A multiple-selection state in the grouping combo is treated as no grouping.
            If cboResourceGrouping.CheckValueSelected = Constants.CheckValues.MultipleSelected Then
                cboResourceGrouping.SelectedValue = -1
            End If

            intGroupingID = CInt(cboResourceGrouping.SelectedValue)

            ' The base filter is wrapped in parentheses so an OR inside it cannot absorb the
            ' grouping test. For example, a base filter "A = 1 OR B = 1" with grouping 7 gives "
            ' (A = 1 OR B = 1) AND GroupingID = 7".
            If intGroupingID = -1 Then
                dvwResources.RowFilter = strResourceFilter
                dgvResourcesAvailable.DataSource = dvwResources
            Else
                dvwResources.RowFilter = " (" & strResourceFilter & ") AND GroupingID = " & cboResourceGrouping.SelectedValue
                dgvResourcesAvailable.DataSource = dvwResources
            End If

            ' The combined filter, including any grouping, is copied to strFilter before SetFilter
            ' is called.
            strFilter = dvwResources.RowFilter
            SetFilter()

            dvwResourcesSelected.Sort = "Sequence"
            dgvResourcesSelected.DataSource = dvwResourcesSelected
            ' The header carries the selected count, so 4 rows give "Items (4)".
            dgvResourcesSelected.Columns(0).HeaderText = "Items (" & dgvResourcesSelected.Rows.Count & ")"
            If Not dgvResourcesSelected.ColumnsSaved Then
                dgvResourcesSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            dgvResourcesAvailable.SetDataGridView()

            ' Both grids start with nothing selected and the temporary description is hidden and
            ' emptied, so EnableResourceButtons works from that cleared state.
            dgvResourcesAvailable.ClearSelection()
            dgvResourcesSelected.ClearSelection()

            txtTempResourceDescription.Text = String.Empty

            lblTempResourceDescription.Visible = False
            txtTempResourceDescription.Visible = False

            EnableResourceButtons()

        Catch ex As Exception
            ' Any exception goes to ErrorHandler, and the panel stays as far as it was set up when
            ' the error occurred.
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Private - Packages"

    ''' <summary>
    ''' Splits the category's packages into available and selected grids. The package list and its
    ''' selections dataset are rebuilt only when the category differs from intSelectedCategoryID, so
    ''' choices survive a return to the same category.
    ''' </summary>
    Private Sub SetPackages()

        Dim intCategoryID As Integer
        Dim dvwSelected As DataView
        Dim dvwNotSelected As DataView

        Try

            Select Case intToolMode
                Case Tool.AddBookingDetails
                    intCategoryID = CInt(dgvAddBookingDetailCategories.RowSelected.Cells(1).Value)
                Case Tool.AddItem
                    intCategoryID = CInt(dgvAddItemCategories.RowSelected.Cells(1).Value)
            End Select

            If intCategoryID <> intSelectedCategoryID Then
                intSelectedCategoryID = intCategoryID
                dvwPackages = List.Packages(intCategoryID)
                ' The old selections dataset is disposed before a new one is built with PackageID,
                ' ResourceID and ItemID columns for the new category.
                If Not dstPackageSelections Is Nothing Then dstPackageSelections.Dispose() : dstPackageSelections = Nothing
                dstPackageSelections = New DataSet("Selections")
                With dstPackageSelections.Tables.Add("Data")
                    .Columns.Add("PackageID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                    .Columns.Add("ResourceID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                    .Columns.Add("ItemID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                End With
            End If

            ' Two views over the same table are split by the Selected flag. Only the available
            ' view also requires Active = 1, so an inactive package that is already selected still
            ' appears in the selected grid.
            dvwNotSelected = New DataView(dvwPackages.Table)
            dvwSelected = New DataView(dvwPackages.Table)

            dvwNotSelected.RowFilter = "Selected = 0 AND Active = 1"
            dgvPackagesAvailable.DataSource = dvwNotSelected
            dvwSelected.RowFilter = "Selected <> 0"
            dgvPackagesSelected.DataSource = dvwSelected

            ' Headers show row counts, so 3 available and 2 selected packages give "Available (3)"
            ' and "Selected (2)".
            dgvPackagesAvailable.Columns(0).HeaderText = "Available (" & dgvPackagesAvailable.RowCount & ")"
            dgvPackagesSelected.Columns(0).HeaderText = "Selected (" & dgvPackagesSelected.RowCount & ")"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
