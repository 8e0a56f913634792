' Prepares the first page of the reservation wizard: it loads the criteria lists, fills the
' building/area/view combo, applies the user's defaults, and keeps the time zone, selected dates
' and specific-room controls in step with each other. A general search typically runs
' SetSearchMethod or SetPanel1Data into SetBuildings and then SetRooms, which in turn calls
' SetDatesTimeZones, SetSelectedDates and SetFloors. A specific-room search goes through
' SetSpecificRoom and SelectSpecificRoom instead. The methods share form-level state such as
' blnInitialized, blnResetBuildings, intSpecificRoomID, intSpecificRoomType and intTimeZoneID.
' Several methods bracket their list loads with DataAccessComponent.PersistConnection set True,
' then False, and several end by refreshing required-field markers and re-evaluating btnNext
' through ValidatePanel.
Imports System.ComponentModel

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

Partial Public Class frmReservationWizard

  Inherits GenericForm

#Region "Private"

#Region "Methods"


  ''' <summary>
  ''' Sets the caption beside the building combo to match its current mode. Building and Area
  ''' captions come from the configured singular titles, while View mode uses a fixed caption; any
  ''' other mode leaves the text unchanged.
  ''' </summary>
  Private Sub SetBuildingLabel()

    Try
      Select Case cboBuilding.BuildingViewType
        Case BuildingViewType.Building
          lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular + ":"
        Case BuildingViewType.Area
          lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular + ":"
        Case BuildingViewType.View
          lblBuilding.Text = "View:"
      End Select

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Refreshes the building combo for the current search method. With blnRefresh, the building,
  ''' area and view lists are reloaded under one persisted connection; without it, only the panel
  ''' state, the room description and the specific room ID are reset. Once the form is initialized,
  ''' it then cascades into SetRooms.
  ''' </summary>
  Private Sub SetBuildings(ByVal blnRefresh As Boolean)

    Try
      ' The building selector is editable only for a general search; in specific-room mode the
      ' room picker chooses the building.
      pnlBuilding.Enabled = Not rdoSpecificRoom.Checked

      If blnRefresh Then
        ' Reload the building, area and view lists of the combo box.
        DataAccessComponent.PersistConnection = True
        ' The first argument follows the search method, so switching between specific and general
        ' search can yield different building and view lists.
        cboBuilding.Buildings = TELLERA.Common.List.Buildings(Not rdoSpecificRoom.Checked, False, False, Variables.TELLERAUser.ID, True)
        cboBuilding.Areas = TELLERA.Common.List.Areas(Variables.TELLERAUser.ID, False)
        cboBuilding.Views = TELLERA.Common.List.Views(Not rdoSpecificRoom.Checked, Variables.TELLERAUser.ID, False)

        ' When lblBooking or objWebRequest is set, the combo is bound to a fresh building list
        ' whatever the current view type is, and the label is set to match.
        If lblBooking IsNot Nothing OrElse objWebRequest IsNot Nothing Then
          ' Default to Building as the viewType
          cboBuilding.DataSource = TELLERA.Common.List.Buildings(Not rdoSpecificRoom.Checked, False, False, Variables.TELLERAUser.ID, True)
          lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular + ":"
        Else
          ' Bind a copy of the current list, keeping its sort and row filter.
          Select Case cboBuilding.BuildingViewType
            Case BuildingViewType.Building
              ' A copy of the underlying table is bound, so the combo does not share a DataTable
              ' with the cached Buildings view. Sort and RowFilter are carried over by hand
              ' because a new DataView starts with neither.
              Dim dvBuildings As DataView = New DataView(cboBuilding.Buildings.Table.Copy())
              dvBuildings.Sort = cboBuilding.Buildings.Sort
              dvBuildings.RowFilter = cboBuilding.Buildings.RowFilter
              cboBuilding.DataSource = dvBuildings

            Case BuildingViewType.Area
              Dim dvAreas As DataView = New DataView(cboBuilding.Areas.Table.Copy())
              dvAreas.Sort = cboBuilding.Areas.Sort
              dvAreas.RowFilter = cboBuilding.Areas.RowFilter
              cboBuilding.DataSource = dvAreas

            Case BuildingViewType.View
              Dim dvViews As DataView = New DataView(cboBuilding.Views.Table.Copy())
              dvViews.Sort = cboBuilding.Views.Sort
              dvViews.RowFilter = cboBuilding.Views.RowFilter
              cboBuilding.DataSource = dvViews

          End Select

        End If

        ' This is switched off only after all three loads and the rebinding, so they share one
        ' persisted connection.
        DataAccessComponent.PersistConnection = False
      End If

      ' Any previously chosen specific room is forgotten whenever this runs, refresh or not.
      txtRoomDescription.Text() = String.Empty
      intSpecificRoomID = 0

      ' SetRooms runs only once blnInitialized is set; SetPanel1Data sets it after its own
      ' SetBuildings call.
      If blnInitialized Then SetRooms()

    Catch ex As Exception
      ' This resets the flag on failure so a broken reload does not leave PersistConnection True.
      If blnRefresh Then DataAccessComponent.PersistConnection = False
      Functions.ErrorHandler(ex)
    End Try

  End Sub
  ''' <summary>
  ''' Splits the width of pnlCalendarButtons evenly across the three calendar buttons. For example,
  ''' a 300-pixel panel gives each button 100; a 301-pixel panel gives 100.33, which converts to an
  ''' integer width of 100.
  ''' </summary>
  Private Sub SetCalendarButtons()

    Dim dblWidth As Double

    Try
      dblWidth = pnlCalendarButtons.Width

      btnDatePattern.Width = dblWidth / 3
      btnClearMonth.Width = dblWidth / 3
      btnClearAllDates.Width = dblWidth / 3

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Rebinds the calendar and the time zone list to the selected building, refreshes the
  ''' selected-dates grid, and then chooses a time zone. The flag is passed on to SetSelectedDates
  ''' to decide whether focus moves to the start time.
  ''' </summary>
  Private Sub SetDatesTimeZones(ByVal blnFocusStartTime As Boolean)

    Try
      Dim blnDisplayRelativeToUTC As Boolean

      ' Reset the calendar monthView datesSelected when the building changes.
      calCalendar.SetBuildingDates(CInt(cboBuilding.SelectedValue))

      ' Time zones are listed relative to UTC only when the database patch number reaches the
      ' given threshold and vcAddBookingSettings is Nothing.
      blnDisplayRelativeToUTC = (DataAccessComponent.PatchNumber >= 201712081 AndAlso vcAddBookingSettings Is Nothing)

      cboTimeZone.DataSource = TELLERA.Common.List.TimeZones(False, cboBuilding.SelectedValue, blnDisplayRelativeToUTC, False, False, Variables.TELLERAUser.ID)

      SetSelectedDates(blnFocusStartTime)

      ' The ID column is what SelectedValue, intTimeZoneID and the user's TimeZoneID are compared
      ' against.
      cboTimeZone.DisplayMember = "ShortDescription"
      cboTimeZone.ValueMember = "ID"

      ' An empty list or the -9999 value in intTimeZoneID leaves the combo without a selection,
      ' and intTimeZoneID is not updated.
      If cboTimeZone.Items.Count = 0 OrElse intTimeZoneID = -9999 Then
        cboTimeZone.SelectNothing()
      ElseIf cboTimeZone.Items.Count = 1 OrElse cboTimeZone.CheckValueSelected() = Constants.EMSIDNothing Then
        cboTimeZone.SelectNothingFlag = False
        If cboTimeZone.Items.Count <> 1 Then
          cboTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID
          If cboTimeZone.CheckValueSelected() = Constants.EMSIDNothing Then
            Call SelectFirstTimeZone()
          End If
        Else
          Call SelectFirstTimeZone()
        End If
        intTimeZoneID = CInt(cboTimeZone.SelectedValue)
      Else
        ' Looks like the building changed and the current timezone is either none or not available in the new building
        If cboBuilding.SelectedValue = -1 AndAlso Variables.TELLERAUser.TimeZoneID <> -1 Then
          ' Both branches here reapply the user's default zone, falling back to the first usable
          ' entry when that zone is not in the new building's list.
          cboTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID
          If cboTimeZone.CheckValueSelected() = Constants.EMSIDNothing Then
            Call SelectFirstTimeZone()
          End If
          intTimeZoneID = CInt(cboTimeZone.SelectedValue)
        Else
          cboTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID
          If cboTimeZone.CheckValueSelected() = Constants.EMSIDNothing Then
            Call SelectFirstTimeZone()
          End If
          intTimeZoneID = CInt(cboTimeZone.SelectedValue)
        End If
      End If

      ' The days marker depends on the time zone just chosen, so it is refreshed last.
      SetRequiredField(ReservationRequiredFields.Days)

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Expects cboTimeZone to be bound to a DataView with at least one row. For IDs [-1, 5, 8], index
  ''' 1 (ID 5) is chosen; for [-1] alone, index 0 is selected.
  ''' </summary>
  Private Sub SelectFirstTimeZone()

    ' Select the first time zone in the list.
    ' If the first entry is the "No Change" entry (ID -1) and there are more entries, select the second one.

    Dim dv As DataView = DirectCast(cboTimeZone.DataSource, DataView)

    If DirectCast(dv(0), DataRowView)("ID") = -1 AndAlso
      dv.Count > 1 Then
      cboTimeZone.SelectedIndex = 1
    Else
      cboTimeZone.SelectedIndex = 0
    End If

  End Sub

  ''' <summary>
  ''' Opens the room picker for the current building mode and, unless the user cancels, copies its
  ''' mode, building or view, room, room type, building code and time zone back into the form. The
  ''' combo is rebound to the list that matches the picker's mode before the picker's ID is
  ''' selected. The picker is disposed on both the confirm and cancel paths, and the Next button is
  ''' re-validated.
  ''' </summary>
  Private Sub SelectSpecificRoom()

    Dim frmRoomPicker As frmRoomPicker

    Try
      Cursor.Current = Cursors.WaitCursor

      ' The third argument is True only when the standard calendar is chosen and the WorkingDays
      ' license key is present; And evaluates both sides.
      frmRoomPicker = New frmRoomPicker(cboBuilding.BuildingViewType, cboBuilding.SelectedValue, rdoCalendarStandard.Checked And Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WorkingDays))
      frmRoomPicker.BookableRoomsOnly = True

      If frmRoomPicker.ShowDialog(MdiParent) <> Windows.Forms.DialogResult.Cancel Then
        If frmRoomPicker.BuildingViewType <> cboBuilding.BuildingViewType Then cboBuilding.BuildingViewType = frmRoomPicker.BuildingViewType

        Select Case cboBuilding.BuildingViewType

          Case BuildingViewType.Area
            cboBuilding.DataSource = TELLERA.Common.List.Areas(Variables.TELLERAUser.ID, False)

          Case BuildingViewType.View
            cboBuilding.DataSource = TELLERA.Common.List.Views(False, Variables.TELLERAUser.ID, False)

          Case BuildingViewType.Building
            ' A RoomID of -10 from the picker changes the second argument of the building list and
            ' sets blnResetBuildings, so the next general-search SetRooms reloads the list with
            ' its usual arguments.
            cboBuilding.DataSource = TELLERA.Common.List.Buildings(False, frmRoomPicker.RoomID = -10, False, Variables.TELLERAUser.ID, True)
            'We instruct the SetRooms method to reload the building list.
            blnResetBuildings = (frmRoomPicker.RoomID = -10)

        End Select

        cboBuilding.DisplayMember = "Description"
        cboBuilding.ValueMember = "ID"
        ' Clears any selection carried over from the previous list before the picker's ID is
        ' applied.
        cboBuilding.SelectedIndex = -1

        Select Case cboBuilding.BuildingViewType

          ' Buildings are matched by the picker's BuildingID; areas and views both use its ViewID.
          Case BuildingViewType.Building
            cboBuilding.SelectedValue = frmRoomPicker.BuildingID

          Case Else
            cboBuilding.SelectedValue = frmRoomPicker.ViewID

        End Select

        intSpecificRoomID = frmRoomPicker.RoomID

        ' Set the Specific intSpecificRoomType so we can determine  
        ' whether to enable the txtTempRoomDescription routine below.
        intSpecificRoomType = frmRoomPicker.RoomTypeID

        'Set the strBuildingCode.  This will enable the RoomDescription property to be set properly.
        strBuildingCode = frmRoomPicker.BuildingCode

        txtRoomDescription.Text = frmRoomPicker.RoomName

        If frmRoomPicker.Alert <> String.Empty Then
          MessageBox.Show(frmRoomPicker.Alert, Variables.TELLERASettings.RoomTitleSingular + " Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' This must run before the picker's time zone is copied, because it rebinds and reselects
        ' cboTimeZone.
        SetDatesTimeZones()
        'These two values might not be set until after setdatestimezones as setdatestimezones resets the combos.
        'here we explicitly set the combo to the correct selection.
        cboTimeZone.SelectedValue = frmRoomPicker.TimeZoneID
        intTimeZoneID = frmRoomPicker.TimeZoneID

        'Because the selected dates were not reset from SetDatesTimeZones we need to reset the starttime & Endtime to match the room TimeZoneID
        If vcAddBookingSettings IsNot Nothing Then SetVCTimes()

        ' Set the Specific Room Temp room description disabled
        ' unless this is a temporary room,type = 3
        If intSpecificRoomType = 3 Then
          ' Other room types lock the temporary description and clear any text left over from an
          ' earlier pick.
          txtTempRoomDescription.Enabled = True
          lblTempRoomDescription.Enabled = True
          txtTempRoomDescription.Focus()
        Else
          txtTempRoomDescription.Enabled = False
          lblTempRoomDescription.Enabled = False
          txtTempRoomDescription.Text = String.Empty
        End If
      End If

      frmRoomPicker.Dispose()
      frmRoomPicker = Nothing

      ' Building and view markers and the Next button are refreshed even when the picker was
      ' cancelled.
      SetRequiredField(ReservationRequiredFields.Views)
      SetRequiredField(ReservationRequiredFields.Buildings)
      btnNext.Enabled = ValidatePanel()

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    Finally
      Cursor.Current = Cursors.Default
    End Try

  End Sub
  ''' <summary>
  ''' Applies the user's saved defaults to the times, time zone, search method, building mode,
  ''' criteria combos, status and setup/teardown unit.
  ''' </summary>
  Private Sub SetDefaults()

    Try
      timStartTime.TimeSelected = Variables.TELLERAUser.DefaultStartTime
      timEndTime.TimeSelected = Variables.TELLERAUser.DefaultEndTime

      ' Show Next Day label on changing Start time for Non Specific room
      If timStartTime.TimeSelected <> Date.MinValue AndAlso timStartTime.TimeSelected <> #1/2/1900# AndAlso
      timEndTime.TimeSelected <> Date.MinValue AndAlso timEndTime.TimeSelected <> #1/2/1900# Then
        ' An end time at or before the start time, such as 22:00 to 02:00, means the booking runs
        ' past midnight. This method only ever shows the label; it never hides it.
        If timEndTime.TimeSelected <= timStartTime.TimeSelected Then
          lblNextDay.Visible = True
        End If
      End If

      ' The time zone is set only when the list is bound and not empty, which also keeps
      ' SelectFirstTimeZone from indexing an empty view.
      If cboTimeZone.DataSource IsNot Nothing AndAlso CType(cboTimeZone.DataSource, DataView).Count <> 0 Then
        cboTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID
        If cboTimeZone.CheckValueSelected() = Constants.EMSIDNothing Then
          Call SelectFirstTimeZone()
        End If
        intTimeZoneID = CInt(cboTimeZone.SelectedValue)
      End If

      ' Set the search method defaults
      Select Case Variables.TELLERAUser.ReservationWizardSearchMethod
        Case SearchMethod.Standard
          rdoStandard.Checked = True
        Case SearchMethod.BestFit
          rdoBestFit.Checked = True
      End Select

      cboBuilding.BuildingViewType = Variables.TELLERAUser.DefaultBuildingType
      ' Each criteria combo is reset to -1, the same value SetFloors falls back to when a floor is
      ' no longer listed.
      cboRoomType.SelectedValue = -1
      cboFloor.SelectedValue = -1
      cboSetupType.SelectedValue = -1
      If Variables.TELLERAUser.DefaultStatusID <> Nothing Then
        cboStatus.InitialValueIsNothing = False
        cboStatus.SelectedValue = Variables.TELLERAUser.DefaultStatusID
      End If
      ' The reservation's own status is applied after the user default, so it takes precedence.
      ' Comparing an Integer with Nothing means an ID of 0 counts as unset.
      If intReservationStatusID <> Nothing Then
        cboStatus.InitialValueIsNothing = False
        cboStatus.SelectedValue = intReservationStatusID
      End If
      ' SetStatus then enables or disables the reconfirm date to match the chosen status.
      SetStatus()

      cboSetupTeardown.Text = Variables.TELLERAUser.ReservationWizardSetupTeardown

      ' We limit the values for the SetupHours and txtTeardowHours txtBox
      ' based on the SetupTeardown choices, minutes and hours
      Select Case cboSetupTeardown.Text
        ' Minutes allow whole numbers up to 1440, one day. Hours allow up to 24 with two decimals.
        ' Any other text leaves the previous limits in place.
        Case "Minutes"
          txtSetupHours.MaximumValue = 1440
          txtTeardownHours.MaximumValue = 1440
          txtSetupHours.DecimalPlaces = 0
          txtTeardownHours.DecimalPlaces = 0

        Case "Hours"
          txtSetupHours.MaximumValue = 24
          txtTeardownHours.MaximumValue = 24
          txtSetupHours.DecimalPlaces = 2
          txtTeardownHours.DecimalPlaces = 2
      End Select

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Binds every criteria list on the first panel under one persisted connection, which the Finally
  ''' block releases even on failure. Unlike the other methods it has no Catch, so errors reach the
  ''' caller.
  ''' </summary>
  Private Sub SetPanel1Data()
    Dim dvTemplates As DataView

    DataAccessComponent.PersistConnection = True
    Try

        ' Set the Search Criteria form
        dvTemplates = TELLERA.Common.List.ReservationWizardTemplates(True)
        mcbWizardTemplate.DataSource = dvTemplates

        ' With only one template there is nothing to choose, so the template picker and its label
        ' are hidden.
        If dvTemplates.Count = 1 Then
          lblWizardTemplate.Visible = False
          mcbWizardTemplate.Visible = False
        End If

        cboRoomType.DataSource = TELLERA.Common.List.RoomTypes(False, True)
        cboRoomType.DisplayMember = "Description"
        cboRoomType.ValueMember = "ID"

        ' Floors are loaded for whatever building is selected at this point; SetFloors reloads
        ' them when the building changes.
        cboFloor.DataSource = TELLERA.Common.List.Floors(False, True, cboBuilding.SelectedValue)
        cboFloor.DisplayMember = "Description"
        cboFloor.ValueMember = "ID"

        cboSetupType.DataSource = TELLERA.Common.List.SetupTypes(False, True, False)
        cboSetupType.DisplayMember = "Description"
        cboSetupType.ValueMember = "ID"

        dgvFeatures.DataSource = TELLERA.Common.List.Features()
        ' The header shows the row count, for example "Features (12)". The column is auto-sized
        ' only when no saved column layout exists.
        dgvFeatures.Columns(0).HeaderText = "Features (" & dgvFeatures.Rows.Count() & ")"
        If Not dgvFeatures.ColumnsSaved Then
          dgvFeatures.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If

        cboStatus.DataSource = TELLERA.Common.List.Statuses(False, Variables.TELLERAUser.ID)
        cboStatus.DisplayMember = "Description"
        cboStatus.ValueMember = "ID"

        If Variables.TELLERAUser.DefaultStatusID <> Nothing Then
          cboStatus.InitialValueIsNothing = False
          cboStatus.SelectedValue = Variables.TELLERAUser.DefaultStatusID
        End If

        ' When lblBooking or objWebRequest is set, the building combo is driven to the user's
        ' default building right away. blnInitialized is set only after SetBuildings(True), so if
        ' it was still False that call skips SetRooms. SetRooms then runs explicitly once the
        ' default building is selected.
        If lblBooking IsNot Nothing OrElse objWebRequest IsNot Nothing Then

          'We may not always want to default to the users default building view  
          ' this code was brought in line with the EMWeb method of setImportedWizard method
          cboBuilding.BuildingViewType = Variables.TELLERAUser.DefaultBuildingType
          SetBuildings(True)
          blnInitialized = True
          cboBuilding.SelectedValue = Variables.TELLERAUser.DefaultBuildingID

          SetRooms()
          SetSpecificRoom()
        End If

    Finally
        DataAccessComponent.PersistConnection = False
    End Try

  End Sub
  ''' <summary>
  ''' Clears the reconfirm date, then enables it only when the selected status row has its
  ''' ReconfirmDate flag set. With no status, both controls stay disabled. The reconfirm date and
  ''' category markers are refreshed on both paths.
  ''' </summary>
  Private Sub SetStatus()

    Try

      calReconfirmDate.DateSelected = Nothing

      If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then

        lblReconfirmDate.Enabled = False
        calReconfirmDate.Enabled = False

        SetRequiredField(ReservationRequiredFields.ReconfirmDate)
        SetRequiredField(ReservationRequiredFields.ReservationCategoryID)

        Exit Sub

      End If

      ' The status list must carry a ReconfirmDate column; CBool converts its value for the test.
      If CBool(CType(cboStatus.SelectedItem, DataRowView)("ReconfirmDate")) Then
        lblReconfirmDate.Enabled = True
        calReconfirmDate.Enabled = True
      Else
        lblReconfirmDate.Enabled = False
        calReconfirmDate.Enabled = False
      End If

      SetRequiredField(ReservationRequiredFields.ReconfirmDate)
      SetRequiredField(ReservationRequiredFields.ReservationCategoryID)

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Runs when the search method changes. It reloads the building lists and switches the room
  ''' panels, which opens the room picker for a specific-room search. For a general search, it
  ''' restores the user's default building and refreshes the rooms.
  ''' </summary>
  Private Sub SetSearchMethod()

    Try

      SetBuildings(True)
      SetSpecificRoom()

      If Not rdoSpecificRoom.Checked Then
        cboBuilding.BuildingViewType = Variables.TELLERAUser.DefaultBuildingType
        cboBuilding.SelectedValue = Variables.TELLERAUser.DefaultBuildingID
        SetRooms()
      End If

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' This overload always resets the specific room ID.
  ''' </summary>
  Private Sub SetRooms()

    Call SetRooms(True)

  End Sub
  ''' <summary>
  ''' In general-search mode, this reloads the building combo when blnResetBuildings asks for it,
  ''' relabels the combo, and refreshes time zones, dates and floors for the chosen building. In
  ''' specific-room mode, it clears the room text and, when asked, the specific room ID, then
  ''' updates the temporary room controls.
  ''' </summary>
  Private Sub SetRooms(ByVal blnResetSpecificRoom As Boolean)

    Dim intViewID As Integer

    Try

      If Not rdoSpecificRoom.Checked Then

        ' If we change buildings on a specific room
        ' reload the Buildings, Views or Areas and keep the current selection.
        If blnResetBuildings Then

          ' The flag is cleared before reloading, so each request triggers at most one reload even
          ' if an error follows.
          blnResetBuildings = False

          intViewID = cboBuilding.SelectedValue

          Select Case cboBuilding.BuildingViewType

            Case BuildingViewType.Building
              cboBuilding.DataSource = TELLERA.Common.List.Buildings(Not rdoSpecificRoom.Checked, False, False, Variables.TELLERAUser.ID, True)
            Case BuildingViewType.View
              cboBuilding.DataSource = TELLERA.Common.List.Views(Not rdoSpecificRoom.Checked, Variables.TELLERAUser.ID, False)

            Case BuildingViewType.Area
              cboBuilding.DataSource = TELLERA.Common.List.Areas(Variables.TELLERAUser.ID, False)

          End Select

          cboBuilding.DisplayMember = "Description"
          cboBuilding.ValueMember = "ID"
          ' The previous selection is reapplied only when it was non-zero, since comparing with
          ' Nothing treats 0 as empty.
          If intViewID <> Nothing Then cboBuilding.SelectedValue = intViewID

        End If

        Select Case cboBuilding.BuildingViewType
          Case BuildingViewType.Building
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular + ":"
          Case BuildingViewType.Area
            lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular + ":"
          Case BuildingViewType.View
            lblBuilding.Text = "View:"
        End Select

        txtTempRoomDescription.Text() = String.Empty
        pnlRoom.Enabled = False
        ' False keeps focus where it is instead of moving it to the start time.
        SetDatesTimeZones(False)
        SetFloors()

      Else        'Set a Specific Room

        pnlRoom.Enabled = True
        txtRoomDescription.Text = String.Empty
        txtTempRoomDescription.Text = String.Empty

        ' Assigning Nothing to this Integer sets it to 0.
        If blnResetSpecificRoom Then intSpecificRoomID = Nothing

        SetTemporaryRoom()

      End If

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Reloads the floors for the current building while trying to keep the user's floor. For
  ''' example, floor 7 stays selected if the new building lists it; otherwise the combo falls back
  ''' to -1.
  ''' </summary>
  Private Sub SetFloors()

    Dim intTmp As Integer

    Try
      intTmp = cboFloor.SelectedValue

      cboFloor.DataSource = TELLERA.Common.List.Floors(False, True, cboBuilding.SelectedValue)

      cboFloor.SelectedValue = intTmp
      If cboFloor.CheckValueSelected = Constants.EMSIDNothing Then cboFloor.SelectedValue = -1

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' This overload moves focus to the start time.
  ''' </summary>
  Private Sub SetSelectedDates()

    Call SetSelectedDates(True)

  End Sub
  ''' <summary>
  ''' Brings the selected-dates grid, the tab caption and the Dates marker into line with the
  ''' calendar, then re-validates Next. It also clears blnSkipPanel2.
  ''' </summary>
  Private Sub SetSelectedDates(ByVal blnFocusStartTime As Boolean)

    Try
      blnSkipPanel2 = False

      ' The Exchange calendar option stays enabled only while at most one date is selected.
      If calCalendar.DatesSelected.Count > 1 Then
        rdoCalendarExchange.Enabled = False
      Else
        rdoCalendarExchange.Enabled = True
      End If

      ' If the Exchange option is already checked and several dates exist outside a date-pattern
      ' selection, only the last selected date is kept and recurrencyType is reset to -1. For
      ' example, three selected dates collapse to the third.
      If rdoCalendarExchange.Checked AndAlso Not blnDatePatternSelection Then
        If calCalendar.DatesSelected.Count > 1 Then
          Dim datTmp As Date
          datTmp = calCalendar.DatesSelected(calCalendar.DatesSelected.Count - 1)
          calCalendar.ClearAllDatesWithoutEvent()
          recurrencyType = -1
          calCalendar.AddDate(datTmp)
        End If
      End If

      dgvSelectedDates.DataSource = calCalendar.GetSelectedDates()

      ' The tab counts calendar dates while the column header counts grid rows, for example
      ' "Selected Dates (3)" and "Date (3)".
      tabSelectedDates.Text = "Selected Dates (" & calCalendar.DatesSelected.Count & ")"
      dgvSelectedDates.Columns(0).HeaderText = "Date (" & dgvSelectedDates.Rows.Count() & ")"
      If Not dgvSelectedDates.ColumnsSaved Then dgvSelectedDates.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

      If blnFocusStartTime Then Me.ActiveControl = timStartTime

      SetRequiredField(ReservationRequiredFields.Dates)
      btnNext.Enabled = ValidatePanel()

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Switches between the room-specification panel and the specific-room panel and refreshes the
  ''' markers tied to that choice. It then either opens the room picker or clears blnSkipPanel2 and
  ''' returns focus to the building combo.
  ''' </summary>
  Private Sub SetSpecificRoom()

    Try
      pnlRoomSpecifications.Enabled = Not rdoSpecificRoom.Checked
      pnlRoom.Enabled = rdoSpecificRoom.Checked

      SetRequiredField(ReservationRequiredFields.SetupCheck)
      SetRequiredField(ReservationRequiredFields.[Floor])
      SetRequiredField(ReservationRequiredFields.[RoomType])
      SetRequiredField(ReservationRequiredFields.Views)
      SetRequiredField(ReservationRequiredFields.Buildings)

      If rdoSpecificRoom.Checked Then
        SelectSpecificRoom()
      Else
        blnSkipPanel2 = False
        cboBuilding.Focus()
      End If

      btnNext.Enabled = ValidatePanel()

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  Private Sub SetTemporaryRoom()

    ' Enable or disable the Temporary Room control based on a Specific Room being selected.
    ' Make the Temporary Room control enabled and disabled.
    ' We can only create a temporary room via a specific room, so we enable
    ' this control once that has been done and the room is a temporary room (type 3).

    If txtRoomDescription.Text = String.Empty Then
      ' An empty room description wins over the room type, so a type 3 left in intSpecificRoomType
      ' from an earlier pick does not re-enable these controls.
      lblTempRoomDescription.Enabled = False
      txtTempRoomDescription.Enabled = False
      Exit Sub
    End If

    If intSpecificRoomType = 3 Then
      lblTempRoomDescription.Enabled = True
      txtTempRoomDescription.Enabled = True
    Else
      lblTempRoomDescription.Enabled = False
      txtTempRoomDescription.Enabled = False
    End If

  End Sub
#End Region

#End Region

End Class
