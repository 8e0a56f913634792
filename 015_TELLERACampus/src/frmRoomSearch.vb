' Searches for rooms that are free over a date range, a time window and a set of weekdays, using a
' two-page wizard. The first page gathers the domain, term, building, area or view, room type,
' features and enrollment. Each choice cascades down this chain: SetDomain refreshes terms, dates
' and buildings, and SetBuilding refreshes features and room types. Feature picks live in one
' shared DataView whose Selected column is toggled and shown through two filtered grids. MoveNext
' validates the inputs, runs tellera_CAM_RoomSearch and shows the available rooms on page two,
' plus course and booking conflict tabs only when they have rows.
Imports System.Data
Imports System.Data.SqlClient

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

Public Class frmRoomSearch
    Inherits GenericForm

    ''' <summary>
    ''' Last building value applied by SetBuilding. It is compared with cboBuilding.SelectedValue so
    ''' that features and room types reload only on a real change. SetBuildings sets it to -9999 so
    ''' the next SetBuilding always sees a change.
    ''' </summary>
    Private intBuildingID As Int32
    ''' <summary>
    ''' Last room type applied. SetBuilding passes it to List.CampusRoomTypes and then tries to
    ''' reselect it, so the choice survives a building change whenever the new list still holds it.
    ''' </summary>
    Private intRoomTypeID As Int32

    ''' <summary>
    ''' Feature rows for the current domain and building. The Selected column of the underlying
    ''' table decides which grid each feature appears in. MoveFeatures reuses this view's RowFilter
    ''' to find the rows to flag.
    ''' </summary>
    Private dvwFeatures As DataView

    ''' <summary>
    ''' CInt(False) is 0 in VB, so the two filters split the feature table into rows with Selected =
    ''' 0 and Selected = 1. These are the same values that MoveFeatures writes.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & CInt(False)
    Private strFilterSelected As String = "Selected = " & 1

#Region " Events "

    Private Sub frmRoomSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        MoveNext()

    End Sub

    Private Sub btnMovePrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovePrevious.Click

        MovePrevious()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnTimeBlocks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeBlocks.Click

        SelectTimeBlock()

    End Sub

    ''' <summary>
    ''' Runs both when the user commits a choice and when a typed value is validated, so typed and
    ''' picked domains go through the same refresh.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, _
            cboDomain.SelectedValueValidated

        SetDomain()

    End Sub

    ''' <summary>
    ''' The combo can switch between building, area and view modes, so the label is refreshed before
    ''' the selection is applied.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated

        SetBuildingLabel()
        SetBuilding()

    End Sub

    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated

        Try
            ' An unmatched term falls back to the first list item before its dates are copied.
            If cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0
            SetTermDates()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves both feature grids, so the Add and Remove buttons follow the selection in
    ''' either grid.
    ''' </summary>
    Private Sub dgvFeaturesAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvFeaturesAvailable.SelectionChanged, dgvFeaturesSelected.SelectionChanged

        Try
            ButtonControlFeatures()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the Selected grid does the same as the Remove button: the chosen features
    ''' get Selected = 0.
    ''' </summary>
    Private Sub btnFeaturesRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFeaturesRemoveSelected.Click, _
            dgvFeaturesSelected.DoubleClick

        Try
            MoveFeatures(ListAction.RemoveSource)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the Available grid does the same as the Add button: the chosen features get
    ''' Selected = 1.
    ''' </summary>
    Private Sub btnFeaturesAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFeaturesAddSelected.Click, _
            dgvFeaturesAvailable.DoubleClick

        Try
            MoveFeatures(ListAction.AddSelected)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' With capacity ignored, the enrollment value is greyed out. FillRooms still sends it,
    ''' together with the IgnoreCapacity flag.
    ''' </summary>
    Private Sub chkIgnoreCapacity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIgnoreCapacity.CheckedChanged

        Try
            lblEnrollment.Enabled = Not chkIgnoreCapacity.Checked
            numEnrollment.Enabled = Not chkIgnoreCapacity.Checked
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub cboRoomType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoomType.SelectionChangeCommitted, _
            cboRoomType.SelectedValueValidated

        Try
            ' An unmatched room type resets to 0, the same fallback SetBuilding uses when the
            ' remembered type is missing.
            If cboRoomType.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then cboRoomType.SelectedValue = 0
            SetRoomType()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        PrintResults()

    End Sub

    Private Sub btnRoomInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoomInfo.Click

        GetRoomInfo()

    End Sub

#End Region

    ''' <summary>
    ''' Sets captions from the terminology settings, applies the user's time and date formats to the
    ''' conflict grids, then picks a domain and runs the cascade. SetDomain loads terms, dates and
    ''' buildings. Forcing the building to 0 and calling SetBuilding(True) then reloads features and
    ''' room types whatever the earlier comparison found.
    ''' </summary>
    Private Sub FillForm()

        Try

            Me.Text = "Search For " & Variables.TELLERASettings.RoomTitlePlural

            lblDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
            lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type:"
            chkIgnoreCapacity.Text = "Ignore " & Variables.TELLERASettings.RoomTitleSingular & " Capacity:"
            tabAvailable.Text = "Available " & Variables.TELLERASettings.RoomTitlePlural
            btnRoomInfo.Text = Variables.TELLERASettings.RoomTitleSingular & " Info"

            dgvCourseConflicts.TimeFormat = Variables.TELLERAUser.FormatTime
            dgvBookingConflicts.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvBookingConflicts.TimeFormat = Variables.TELLERAUser.FormatTime

            If Not Variables.TELLERASettings.MultipleTimeZones Then
                ' Column 10 of the booking-conflict grid is shown only when the settings enable
                ' multiple time zones.
                dgvBookingConflicts.HiddenColumns.Add(10)
            End If

            ' Only for campuses whose week starts on Monday, the Sunday box is raised to the front
            ' of the z-order.
            If Variables.TELLERASettings.CampusFirstDayOfWeek = CampusFirstDayOfWeek.Monday Then chkSunday.BringToFront()
            chkSunday.Text = Variables.TELLERASettings.CampusSundayLabel
            chkMonday.Text = Variables.TELLERASettings.CampusMondayLabel
            chkTuesday.Text = Variables.TELLERASettings.CampusTuesdayLabel
            chkWednesday.Text = Variables.TELLERASettings.CampusWednesdayLabel
            chkThursday.Text = Variables.TELLERASettings.CampusThursdayLabel
            chkFriday.Text = Variables.TELLERASettings.CampusFridayLabel
            chkSaturday.Text = Variables.TELLERASettings.CampusSaturdayLabel

            cboDomain.DataSource = List.CampusDomains(False)

            ' System administrators start in their default domain and can always change it. Other
            ' users start in their own domain and can change it only with CampusAllowDomainSelection access.
            If Variables.TELLERAUser.Type = UserType.SystemAdministrator Then
                cboDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
            Else
                cboDomain.SelectedValue = Variables.TELLERAUser.DomainID
                lblDomain.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection])
                cboDomain.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection])
            End If

            SetDomain()

            cboBuilding.SelectedValue = 0
            SetBuilding(True)

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' The term text is captured before rebinding, so a term with the same name is kept when the
    ''' domain changes. If the text was empty, the user's default term is used instead. If neither
    ''' matches the new list, the first term is used. Only rows with Published = 1 are offered.
    ''' </summary>
    Private Sub SetDomain()

        Try

            If cboDomain.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then cboDomain.SelectedIndex = 0

            Dim strTerm As String = cboTerm.Text
            Dim dvwTerm As DataView = List.CampusTerms(cboDomain.SelectedValue, False, True, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)
            dvwTerm.RowFilter = "Published = 1"
            cboTerm.DataSource = dvwTerm

            ' Setting Text on a bound combo selects the matching item if there is one. Otherwise
            ' CheckValueSelected on the next line reports EMSIDNothing and the index falls back to
            ' 0.
            If strTerm <> String.Empty Then
                cboTerm.Text = strTerm
            Else
                cboTerm.SelectedValue = Variables.TELLERAUser.DefaultDomainTermID
            End If

            If cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0

            SetTermDates()
            SetBuildings()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Copies the selected term's start and end into the date pickers. When no term row is
    ''' selected, the pickers keep their current dates.
    ''' </summary>
    Private Sub SetTermDates()

        Try

            Dim drvData As DataRowView = cboTerm.SelectedItem

            If Not drvData Is Nothing Then
                calStartDate.DateSelected = CDate(drvData.Item("Start Date"))
                calEndDate.DateSelected = CDate(drvData.Item("EndDate"))
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the buildings, areas and views for the current domain and hands them to the building
    ''' combo. The combo resets to building mode with value 0.
    ''' </summary>
    Private Sub SetBuildings()

        Try

            Dim dvwBuildings As DataView = List.CampusBuildings(False, True, cboDomain.SelectedValue, Variables.TELLERAUser.AcademicUnitID)
            Dim dvwAreas As DataView = List.CampusAreas(cboDomain.SelectedValue)
            Dim dvwViews As DataView = List.CampusViews(cboDomain.SelectedValue, Variables.TELLERAUser.ID)

            cboBuilding.BuildingViewType = BuildingViewType.Building
            cboBuilding.SelectedValue = 0
            intBuildingID = -9999

            ' The combo is bound to its own DataView over the same table, with the same filter and
            ' sort. Filtering the bound view therefore leaves the view passed as Buildings
            ' untouched, and the reverse holds too.
            Dim dvwBuildingCopy As New DataView(dvwBuildings.Table)
            dvwBuildingCopy.RowFilter = dvwBuildings.RowFilter
            dvwBuildingCopy.Sort = dvwBuildings.Sort

            cboBuilding.BuildingViewType = BuildingViewType.Building
            cboBuilding.DataSource = dvwBuildingCopy
            cboBuilding.Buildings = dvwBuildings
            cboBuilding.Areas = dvwAreas
            cboBuilding.Views = dvwViews

            ' intBuildingID is now -9999 and the combo holds 0, so this SetBuilding always reloads
            ' features and room types.
            SetBuildingLabel()
            SetBuilding()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Any view type other than these three leaves the label text as it was.
    ''' </summary>
    Private Sub SetBuildingLabel()

        Try

            Select Case cboBuilding.BuildingViewType
                Case TELLERA.Common.Constants.BuildingViewType.Area
                    lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & ":"
                Case TELLERA.Common.Constants.BuildingViewType.Building
                    lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
                Case TELLERA.Common.Constants.BuildingViewType.View
                    lblBuilding.Text = "View:"
            End Select

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetBuilding()
        SetBuilding(False)
    End Sub

    ''' <summary>
    ''' Reloads only when the building differs from the last applied one or the caller forces it.
    ''' For example, moving from building 5 to building 8 reloads everything, while re-committing
    ''' building 8 does nothing.
    ''' </summary>
    Private Sub SetBuilding(ByVal blnInitialize As Boolean)

        Try

            If intBuildingID <> cboBuilding.SelectedValue OrElse blnInitialize Then

                intBuildingID = cboBuilding.SelectedValue
                ' Features load first and replace dvwFeatures with a fresh result. Add and Remove
                ' choices held in the old table are not carried over to the new building.
                SetFeatures()

                ' Building 0 is passed to the room-type list as -1. For example, building 0 gives
                ' List.CampusRoomTypes(True, -1, domain, type, True), and building 8 gives
                ' List.CampusRoomTypes(True, 8, domain, type, True).
                If intBuildingID = 0 Then
                    cboRoomType.DataSource = List.CampusRoomTypes(True, -1, cboDomain.SelectedValue, intRoomTypeID, True)
                Else
                    cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, cboDomain.SelectedValue, intRoomTypeID, True)
                End If

                cboRoomType.SelectedValue = intRoomTypeID
                ' The remembered room type may not exist in the new list. SelectedIndex is then
                ' -1, and the combo falls back to 0.
                If cboRoomType.SelectedIndex = -1 Then cboRoomType.SelectedValue = 0

                SetRoomType(blnInitialize)

            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetRoomType()
        SetRoomType(False)
    End Sub

    ''' <summary>
    ''' Stores the combo's room type in intRoomTypeID when it changed or when forced. That stored
    ''' value is what SetBuilding tries to restore after the next building change.
    ''' </summary>
    Private Sub SetRoomType(ByVal blnInitialize As Boolean)

        Try

            If cboRoomType.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then cboRoomType.SelectedValue = 0

            If intRoomTypeID <> cboRoomType.SelectedValue OrElse blnInitialize Then
                intRoomTypeID = cboRoomType.SelectedValue
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Fetches the features for the current domain and building through
    ''' tellera_CAM_Domain_Features, then rebuilds both feature grids from the result.
    ''' </summary>
    Private Sub SetFeatures()

        Try

            Dim daComponent As New DataAccessComponent
            Dim spcCollection As SqlParameterCollection = daComponent.ParameterCollection

            spcCollection.Add("@DomainID", SqlDbType.Int).Value = cboDomain.SelectedValue
            spcCollection.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue

            dvwFeatures = daComponent.Retrieve("tellera_CAM_Domain_Features", "Description", spcCollection)

            ' The parameter collection belongs to daComponent, so it is read and filled before the
            ' component is disposed.
            daComponent.Dispose()
            daComponent = Nothing
            spcCollection = Nothing

            FillFeatures()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds two new views over the shared feature table, one filtered to Selected = 0 and one to
    ''' Selected = 1, both with dvwFeatures' sort. They are rebuilt after every change rather than
    ''' reusing dvwFeatures, whose RowFilter MoveFeatures overwrites.
    ''' </summary>
    Private Sub FillFeatures()

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim dvwFeaturesAvailable As New DataView(dvwFeatures.Table)
            Dim dvwFeaturesSelected As New DataView(dvwFeatures.Table)

            dvwFeaturesAvailable.Sort = dvwFeatures.Sort
            dvwFeaturesSelected.Sort = dvwFeatures.Sort

            dvwFeaturesAvailable.RowFilter = strFilterAvailable
            dgvFeaturesAvailable.DataSource = dvwFeaturesAvailable

            dvwFeaturesSelected.RowFilter = strFilterSelected
            dgvFeaturesSelected.DataSource = dvwFeaturesSelected

            ' Header counts come from the grid rows. For example, 12 features with 3 flagged show
            ' "Available (9)" and "Selected (3)".
            dgvFeaturesAvailable.Columns(0).HeaderText = "Available (" & dgvFeaturesAvailable.Rows.Count & ")"
            dgvFeaturesSelected.Columns(0).HeaderText = "Selected (" & dgvFeaturesSelected.Rows.Count & ")"

            ' Column widths are auto-sized only when the grid has no saved column layout, so a
            ' user's saved widths are not overridden.
            If Not dgvFeaturesAvailable.ColumnsSaved Then dgvFeaturesAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            If Not dgvFeaturesSelected.ColumnsSaved Then dgvFeaturesSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ButtonControlFeatures()

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            ' The wait cursor is reset here so that it is cleared even when binding throws.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Each button is enabled only while its own grid has at least one selected row.
    ''' </summary>
    Private Sub ButtonControlFeatures()

        Try
            btnFeaturesAddSelected.Enabled = (dgvFeaturesAvailable.SelectedRows.Count > 0)
            btnFeaturesRemoveSelected.Enabled = (dgvFeaturesSelected.SelectedRows.Count > 0)
        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Flags the selected rows of one grid as selected (1) or not (0), then redraws both grids.
    ''' Cell 1 of each grid row holds the feature ID used to find the table rows.
    ''' </summary>
    Private Sub MoveFeatures(ByVal intAction As ListAction)

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim strFilter As String = String.Empty
            Dim intSelected As Int32

            Select Case intAction

                Case ListAction.AddSelected
                    intSelected = 1

                    For Each drv As DataGridViewRow In dgvFeaturesAvailable.SelectedRows
                        ' IDs are joined with a trailing comma. For example, IDs 4 and 7 give
                        ' "4,7,", and the Mid below trims that to "4,7", producing the filter "ID
                        ' In (4,7)".
                        strFilter += drv.Cells(1).Value & ","
                    Next

                    ' With nothing selected there is no filter to build, so the method leaves
                    ' early. The Finally block still restores the cursor.
                    If strFilter.Length = 0 Then Exit Sub

                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"

                Case ListAction.RemoveSource
                    intSelected = 0

                    For Each drv As DataGridViewRow In dgvFeaturesSelected.SelectedRows
                        strFilter += drv.Cells(1).Value & ","
                    Next

                    If strFilter.Length = 0 Then Exit Sub

                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"

            End Select

            ' Narrows the shared view to just the chosen IDs so the loop below touches only those
            ' rows. Changing Selected does not change which rows match an ID filter.
            dvwFeatures.RowFilter = strFilter

            For Each drv As DataRowView In dvwFeatures
                drv.BeginEdit()
                drv.Item("Selected") = intSelected
            Next

            ' Commits the edited rows, so the fresh views built by FillFeatures read the new
            ' Selected values.
            dvwFeatures.Table.AcceptChanges()

            FillFeatures()

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' On page two, the Next button is the Close button. On page one, the inputs are checked in a
    ''' fixed order, and the first failure focuses its control and throws. ErrorHandler reports the
    ''' message and the page does not change.
    ''' </summary>
    Private Sub MoveNext()

        Try

            If pnlWizard2.Visible Then
                Me.Close()
            End If

            If pnlWizard1.Visible Then

                If cboDomain.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                    cboDomain.Focus()
                    Throw New Exception(Variables.TELLERASettings.DomainTitleSingular & " is required.", Variables.TELLERAException)
                ElseIf cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                    cboTerm.Focus()
                    Throw New Exception("Term is required.", Variables.TELLERAException)
                ElseIf calStartDate.DateSelected = #12:00:00 AM# Then
                    calStartDate.Focus()
                    Throw New Exception("Start Date is required.", Variables.TELLERAException)
                ElseIf calEndDate.DateSelected = #12:00:00 AM# Then
                    calEndDate.Focus()
                    Throw New Exception("End Date is required.", Variables.TELLERAException)
                ElseIf calEndDate.DateSelected <> #12:00:00 AM# AndAlso calEndDate.DateSelected < calStartDate.DateSelected Then
                    calEndDate.Focus()
                    Throw New Exception("End Date must be later than Start Date.", Variables.TELLERAException)
                ElseIf timStartTime.TimeSelected = #12:00:00 AM# OrElse timStartTime.TimeSelected = #1/1/1900# Then
                    timStartTime.Focus()
                    Throw New Exception("Start Time is required.", Variables.TELLERAException)
                ElseIf timEndTime.TimeSelected = #12:00:00 AM# OrElse timEndTime.TimeSelected = #1/1/1900# Then
                    timEndTime.Focus()
                    Throw New Exception("End Time is required.", Variables.TELLERAException)
                ElseIf timEndTime.TimeSelected <> #12:00:00 AM# AndAlso timEndTime.TimeSelected <> #1/1/1900# AndAlso timEndTime.TimeSelected < timStartTime.TimeSelected Then
                    timEndTime.Focus()
                    Throw New Exception("End Time must be later than Start Time.", Variables.TELLERAException)
                ElseIf Not chkSunday.Checked AndAlso _
                            Not chkMonday.Checked AndAlso _
                            Not chkTuesday.Checked AndAlso _
                            Not chkWednesday.Checked AndAlso _
                            Not chkThursday.Checked AndAlso _
                            Not chkFriday.Checked AndAlso _
                            Not chkSaturday.Checked Then
                    ' No control is focused here because the error covers seven check boxes.
                    Throw New Exception("Day of week is required.", Variables.TELLERAException)
                End If

                ' FillRooms handles its own errors, so page two is shown even if the search failed
                ' and its grids are empty or unchanged.
                FillRooms()

                pnlWizard2.Visible = True
                pnlWizard1.Visible = False
                btnMovePrevious.Visible = True
                btnPrint.Visible = True
                btnRoomInfo.Visible = True

                btnNext.Text = "&Close"

            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Returns to the input page and restores the Next caption. The result grids keep their data
    ''' until the next search.
    ''' </summary>
    Private Sub MovePrevious()

        Try

            pnlWizard1.Visible = True
            pnlWizard2.Visible = False
            btnMovePrevious.Visible = False
            btnPrint.Visible = False
            btnRoomInfo.Visible = False

            btnNext.Text = "&Next >"

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the time-block picker for the current term. Only OK copies its start and end times and
    ''' its weekday flags into the form; cancelling leaves them unchanged.
    ''' </summary>
    Private Sub SelectTimeBlock()

        Try

            Dim frmSelector As New frmTimeBlockSelector(cboTerm.SelectedValue)

            If frmSelector.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                timStartTime.TimeSelected = frmSelector.TimeBlockDay.StartTime
                timEndTime.TimeSelected = frmSelector.TimeBlockDay.EndTime
                chkSunday.Checked = frmSelector.TimeBlockDay.Sunday
                chkMonday.Checked = frmSelector.TimeBlockDay.Monday
                chkTuesday.Checked = frmSelector.TimeBlockDay.Tuesday
                chkWednesday.Checked = frmSelector.TimeBlockDay.Wednesday
                chkThursday.Checked = frmSelector.TimeBlockDay.Thursday
                chkFriday.Checked = frmSelector.TimeBlockDay.Friday
                chkSaturday.Checked = frmSelector.TimeBlockDay.Saturday
            End If

            frmSelector.Dispose()
            frmSelector = Nothing

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Runs the room search and binds its three result tables. Both conflict tabs are removed
    ''' first, so each reappears only when the new search returns rows for it.
    ''' </summary>
    Private Sub FillRooms()

        Dim daComponent As DataAccessComponent = Nothing

        Try

            If tabResults.TabPages.Contains(tabCourseConflicts) Then
                tabResults.TabPages.Remove(tabCourseConflicts)
            End If

            If tabResults.TabPages.Contains(tabEventConflicts) Then
                tabResults.TabPages.Remove(tabEventConflicts)
            End If

            daComponent = New DataAccessComponent
            Dim spcCollection As SqlParameterCollection = daComponent.ParameterCollection
            Dim dsData As DataSet

            spcCollection.Add("@DomainID", SqlDbType.Int).Value = cboDomain.SelectedValue
            spcCollection.Add("@DomainTermID", SqlDbType.Int).Value = cboTerm.SelectedValue
            spcCollection.Add("@StartDate", SqlDbType.DateTime).Value = calStartDate.DateSelected
            spcCollection.Add("@EndDate", SqlDbType.DateTime).Value = calEndDate.DateSelected
            spcCollection.Add("@StartTime", SqlDbType.DateTime).Value = timStartTime.TimeSelected
            spcCollection.Add("@EndTime", SqlDbType.DateTime).Value = timEndTime.TimeSelected
            spcCollection.Add("@Sunday", SqlDbType.Bit).Value = chkSunday.Checked
            spcCollection.Add("@Monday", SqlDbType.Bit).Value = chkMonday.Checked
            spcCollection.Add("@Tuesday", SqlDbType.Bit).Value = chkTuesday.Checked
            spcCollection.Add("@Wednesday", SqlDbType.Bit).Value = chkWednesday.Checked
            spcCollection.Add("@Thursday", SqlDbType.Bit).Value = chkThursday.Checked
            spcCollection.Add("@Friday", SqlDbType.Bit).Value = chkFriday.Checked
            spcCollection.Add("@Saturday", SqlDbType.Bit).Value = chkSaturday.Checked

            spcCollection.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
            spcCollection.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.SelectedValue
            ' The feature filter is sent as an XML document built from the Selected grid.
            spcCollection.Add("@FeatureList", SqlDbType.Xml).Value = GetFeatures()
            spcCollection.Add("@Enrollment", SqlDbType.Int).Value = numEnrollment.Value
            spcCollection.Add("@IgnoreCapacity", SqlDbType.Bit).Value = chkIgnoreCapacity.Checked
            spcCollection.Add("@IgnoreTermExcludedDates", SqlDbType.Bit).Value = chkIgnoreTermExcludedDates.Checked

            dsData = daComponent.RetrieveDataset("tellera_CAM_RoomSearch", spcCollection)

            ' The procedure's tables are read by position: 0 is the available rooms, 1 is the
            ' course conflicts and 2 is the booking conflicts. All three sort by Building, then
            ' Description.
            Dim dvwAvailable As New DataView(dsData.Tables(0))
            Dim dvwCourse As New DataView(dsData.Tables(1))
            Dim dvwBooking As New DataView(dsData.Tables(2))

            dvwAvailable.Sort = "Building, Description"
            dvwCourse.Sort = "Building, Description"
            dvwBooking.Sort = "Building, Description"

            dgvRooms.DataSource = dvwAvailable
            ' Column headers are set by index, so the first three columns of each result set are
            ' the building, the room code and the room name, titled from the settings.
            dgvRooms.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvRooms.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code"
            dgvRooms.Columns(2).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            If Not dgvRooms.ColumnsSaved Then
                dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            If dvwCourse.Count > 0 Then
                tabResults.TabPages.Add(tabCourseConflicts)
                dgvCourseConflicts.DataSource = dvwCourse
                dgvCourseConflicts.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                dgvCourseConflicts.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code"
                dgvCourseConflicts.Columns(2).HeaderText = Variables.TELLERASettings.RoomTitleSingular
                If Not dgvCourseConflicts.ColumnsSaved Then
                    dgvCourseConflicts.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvCourseConflicts.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvCourseConflicts.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If

            If dvwBooking.Count > 0 Then
                tabResults.TabPages.Add(tabEventConflicts)
                dgvBookingConflicts.DataSource = dvwBooking
                dgvBookingConflicts.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                dgvBookingConflicts.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code"
                dgvBookingConflicts.Columns(2).HeaderText = Variables.TELLERASettings.RoomTitleSingular
                ' Column 12 of the booking result is titled with the group term and auto-sized
                ' along with the first three columns.
                dgvBookingConflicts.Columns(12).HeaderText = Variables.TELLERASettings.GroupTitleSingular
                If Not dgvBookingConflicts.ColumnsSaved Then
                    dgvBookingConflicts.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookingConflicts.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookingConflicts.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookingConflicts.AutoResizeColumn(12, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If

            ' The available-rooms tab is shown first, even when conflict tabs were added.
            tabResults.SelectedTab = tabAvailable

            ' daComponent is set to Nothing after disposal, so the Finally block disposes it only
            ' when an exception skipped these lines.
            daComponent.Dispose()
            daComponent = Nothing
            spcCollection = Nothing

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            If Not daComponent Is Nothing Then daComponent.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Turns the rows of the Selected grid into XML. The DataSet name and table name become element
    ''' names, and ID is written as an attribute. For example, IDs 4 and 7 give one Data element per
    ''' feature, each with an ID attribute, inside a Features element.
    ''' </summary>
    Private Function GetFeatures() As String

        Dim dsFeatures As New DataSet("Features")
        Dim dtFeatures As DataTable = dsFeatures.Tables.Add("Data")
        dtFeatures.Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        Dim drwFeature As DataRow

        For Each dgrFeature As DataGridViewRow In dgvFeaturesSelected.Rows
            drwFeature = dtFeatures.NewRow
            ' The ID is read from the cell whose index equals the grid's ColumnsVisible value.
            drwFeature.Item("ID") = dgrFeature.Cells(dgvFeaturesSelected.ColumnsVisible).Value
            dtFeatures.Rows.Add(drwFeature)
        Next

        Return dsFeatures.GetXml()

    End Function

    ''' <summary>
    ''' Prints the grid on the tab being viewed, using the tab's caption as the title. Any other tab
    ''' prints nothing.
    ''' </summary>
    Private Sub PrintResults()

        Try

            If tabResults.SelectedTab Is tabAvailable Then
                PrintList(tabAvailable.Text, dgvRooms)
            ElseIf tabResults.SelectedTab Is tabCourseConflicts Then
                PrintList(tabCourseConflicts.Text, dgvCourseConflicts)
            ElseIf tabResults.SelectedTab Is tabEventConflicts Then
                PrintList(tabEventConflicts.Text, dgvBookingConflicts)
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the info dialog for the room selected in the available-rooms grid, using the grid's ID
    ''' column, with the MDI parent as owner. Nothing happens when no row is selected.
    ''' </summary>
    Private Sub GetRoomInfo()

        Try

            Dim intRoomID As Int32
            Dim dgrRow As DataGridViewRow = dgvRooms.RowSelected

            If Not dgrRow Is Nothing Then
                intRoomID = dgrRow.Cells("ID").Value
                Dim frmRoomInfo As New Reservations.frmRoomInfo(intRoomID)
                frmRoomInfo.ShowDialog(Me.MdiParent)
                frmRoomInfo.Dispose()
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

End Class
