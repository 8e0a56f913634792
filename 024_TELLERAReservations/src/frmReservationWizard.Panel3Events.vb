' Drives the wizard's room-selection step and forwards edits on the reservation-detail panels to
' field validation. MoveRoomsStandard marks or clears the Selected flag on rows of the shared
' dvwRoomDates view by swapping its RowFilter. It then refreshes the room lists, the
' video-conference host locations and the Next button. SetPanel2Buttons enables the move and info
' buttons from grid selection counts and the search mode. Most handlers pass one
' ReservationRequiredFields value to SetRequiredField. The group combo handlers keep
' blnCheckGroupStatusOnLeave telling typed text apart from a committed pick.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Outlook


Partial Public Class frmReservationWizard
  Inherits GenericForm

#Region " Class Level Variable Declarations "

#End Region

#Region " Class Level Enums "

#End Region

#Region " Public enums "

#End Region

#Region " Class Level Controls "

#End Region

#Region " Class Level Constants and Type Definitions "

#End Region

#Region " Private Methods and Functions "

  ''' <summary>
  ''' Right sets intSelected to 1, so matching rows become selected. Left and All leave it at 0, so
  ''' matching rows are cleared. All therefore deselects every available row. Every step works by
  ''' changing dvwRoomDates.RowFilter, so the view's filter after this method is whatever was last
  ''' assigned.
  ''' </summary>
  Private Sub MoveRoomsStandard(ByVal intAction As ListAction)

    Try
      Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

      Dim intSelected As Integer
      Dim leftList As String = String.Empty
      Dim alIDs As New ArrayList
      Select Case intAction
        Case ListAction.Right
          intSelected = 1
          ' Exit Sub inside the Try still runs the Finally block, so the wait cursor is reset.
          If dgvAvailable.SelectedRows.Count = 0 Then Exit Sub
          ' For each selected available room, its ID is added to the final filter. Unavailable
          ' setups whose AssociatedRoomID points at that room are then checked for conflicts.
          For Each r As DataGridViewRow In dgvAvailable.SelectedRows
            ' build primary filter for available rows
            leftList &= r.Cells("ID").Value & ","

            ' create new filter for unavailable rows to check for possible "related" room setups
            dvwRoomDates.RowFilter = "Available = 0 AND AssociatedRoomID = " & r.Cells("ID").Value
            ' A room with no related setups has nothing to check here; the second loop below still
            ' tests it.
            If dvwRoomDates.Count = 0 Then Continue For

            ' all new sub filter for related room setups for the min/max validation check
            Dim strSubFilter As String = String.Empty
            ' alIDs collects related setup IDs across all selected rows, not just the current one.
            For Each drv As DataRowView In dvwRoomDates
              ' add associated ID to array list to make sure a secondary room wasn't selected as a main room
              alIDs.Add(drv("ID"))

              strSubFilter &= drv("ID") & ","
            Next

            ' Drops the trailing comma. Related IDs 12 and 15 give "12,15," and then the filter
            ' "ID In (12,15) AND Selected <> 0".
            strSubFilter = Mid(strSubFilter, 1, strSubFilter.Length - 1)
            strSubFilter = "ID In (" & strSubFilter & ")"
            strSubFilter &= " AND Selected <> 0"

            ' set filter and see if there are any selected setups for the associated ID
            dvwRoomDates.RowFilter = strSubFilter

            ' Any match means a related setup of this room is already chosen. Throwing here leaves
            ' every Selected flag unchanged, because the flags are only written after the Select
            ' Case.
            If dvwRoomDates.Count <> 0 Then
              Throw New Exception("A related " & Variables.TELLERASettings.RoomTitleSingular & " Component to '" & r.Cells(0).Value & "' is already selected.", Variables.TELLERAException)
            Else
              ' Catches a main room that appeared as a related setup of a row checked earlier in
              ' this loop.
              If alIDs.Contains(CInt(r.Cells("ID").Value)) Then
                alIDs = Nothing
                Throw New Exception("Selecting related " & Variables.TELLERASettings.RoomTitleSingular & " Components is not allowed.", Variables.TELLERAException)
              End If
            End If
          Next
          ' Recheck every selected row against all related IDs, including rows that had no
          ' related setups of their own or were checked before their main room.
          For Each r As DataGridViewRow In dgvAvailable.SelectedRows
            If alIDs.Contains(CInt(r.Cells("ID").Value)) Then
              alIDs = Nothing
              Throw New Exception("Selecting related " & Variables.TELLERASettings.RoomTitleSingular & " Components is not allowed.", Variables.TELLERAException)
            End If
          Next
          ' Selected rows with IDs 3 and 7 give "ID In (3,7) AND Available <> 0". The Available
          ' test keeps the unavailable related setups from being flagged.
          leftList = Mid(leftList, 1, leftList.Length - 1)
          leftList = "ID In (" & leftList & ")"
          leftList &= " AND Available <> 0"
        ' intSelected keeps its default of 0, so the loop below clears Selected on the chosen
        ' rows.
        Case ListAction.Left
          For Each drv As DataGridViewRow In dgvSelected.SelectedRows
            leftList &= drv.Cells("ID").Value & ","
          Next
          leftList = Mid(leftList, 1, leftList.Length - 1)
          leftList = "ID In (" & leftList & ")"
          leftList &= " AND Available <> 0"
        Case ListAction.All
          ' No ID list is used, so every available row is matched and, with intSelected at 0,
          ' cleared.
          leftList = "Available <> 0"
      End Select
      dvwRoomDates.RowFilter = leftList

      ' None of the filters refer to the Selected column, so writing it does not change which rows
      ' the view holds during this loop.
      For Each drv As DataRowView In dvwRoomDates
        drv("Selected") = intSelected
        If intSelected <> 0 Then
          ' Alerts appear only when rooms are being added, one message box per row with non-empty
          ' alert text. Nz turns a null alert into an empty string so it is skipped.
          If Nz(drv("Alert"), String.Empty) <> String.Empty Then
            MessageBox.Show(drv("Alert"), Variables.TELLERASettings.RoomTitleSingular & " Alert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
          End If
        End If
      Next

      alIDs = Nothing

      ' Runs once, after all flags are written, so it sees the final selection state.
      SetListBoxes()

      'If we have the video conferencing license, set the host locations
      If (Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.VideoConference) = True) Then
        SetHostLocations()
      End If
      ' Next is re-enabled or disabled from the panel's validation result after every move.
      btnNext.Enabled = ValidatePanel()
    Catch ex As Exception
      ' Validation failures raised above, including the related-component errors, end up here
      ' rather than escaping the event.
      ErrorHandler(ex)
    Finally
      Cursor.Current = System.Windows.Forms.Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' Button states come from current grid contents and the chosen search mode, so this must be
  ''' called again after any selection or list change.
  ''' </summary>
  Private Sub SetPanel2Buttons()
    btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count <> 0)
    btnAddAll.Enabled = (dgvAvailable.Rows.Count <> 0)

    ' Outside specific-room mode, the info and hours buttons need exactly one highlighted
    ' available row; in that mode they stay enabled.
    If rdoSpecificRoom.Checked = False Then
      btnRoomInfo.Enabled = (dgvAvailable.SelectedRows.Count = 1)
      btnBuildingHours.Enabled = (dgvAvailable.SelectedRows.Count = 1)
    Else
      btnRoomInfo.Enabled = True
      btnBuildingHours.Enabled = True
    End If

    ' In best-fit mode, Remove All depends on whether any row of the Data table has a RoomID. A
    ' separate DataView is used so the RowFilter on dvwRoomDates is not disturbed.
    If rdoBestFit.Checked = True Then
      Dim dv As New DataView
      dv.Table = dsRoomDates.Tables("Data")
      dv.RowFilter = "RoomID Is Not Null"
      btnRemoveAll.Enabled = (dv.Count <> 0)
      dv.Dispose()
      dv = Nothing

      Dim blnMultiRow As Boolean
      For Each r As DataGridViewRow In dgvSelected.SelectedRows
        ' Remove Selected is enabled only if at least one highlighted selected row has a non-empty
        ' value in its third cell.
        If Nz(r.Cells(2).Value, String.Empty).ToString.Length <> 0 Then
          blnMultiRow = True
          Exit For
        End If
      Next
      btnRemoveSelected.Enabled = blnMultiRow
    Else
      ' In other modes, the buttons simply follow the selected grid's highlighted and total row
      ' counts.
      btnRemoveSelected.Enabled = (dgvSelected.SelectedRows.Count <> 0)
      btnRemoveAll.Enabled = (dgvSelected.Rows.Count <> 0)
    End If
  End Sub

#End Region

#Region " Event Handlers and Functions "

  ''' <summary>
  ''' The flag is cleared before SetGroup so the search result is not treated as typed text.
  ''' </summary>
  Private Sub btnGroupSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click
    GetGroup()

    If Variables.TELLERASettings.AutoFillGroupFields = True Then
      blnCheckGroupStatusOnLeave = False

      SetGroup()
    End If
  End Sub

  ''' <summary>
  ''' A committed pick from the list clears the flag before the group is loaded.
  ''' </summary>
  Private Sub cboGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.SelectionChangeCommitted
    blnCheckGroupStatusOnLeave = False

    GetGroup(True)
  End Sub

  Private Sub cboGroup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.TextChanged
    ' Any text change, whether typed or set by code, marks the group for re-checking.
    blnCheckGroupStatusOnLeave = True
  End Sub

  Private Sub cboGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Leave
    ' Runs on every exit from the combo; the flag set by the handlers above records how the
    ' current value was entered.
    SetGroup()
  End Sub

  ''' <summary>
  ''' Committing a choice and validating a typed value both lead to the same contact refresh.
  ''' </summary>
  Private Sub cboFirstContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFirstContact.SelectionChangeCommitted, cboFirstContact.SelectedValueValidated
    SetFirstContact()
  End Sub


  Private Sub cboSecondContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSecondContact.SelectionChangeCommitted, cboSecondContact.SelectedValueValidated
    SetSecondContact()
  End Sub

  Private Sub btnNewContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewContact.Click
    CreateContact()
  End Sub

  Private Sub btnBillingReferenceSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBillingReferenceSearch.Click
    GetBillingReference()
  End Sub

  Private Sub btnPONumberSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPONumberSearch.Click
    GetPONumber()
  End Sub

  Private Sub btnSearchWebUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchWebUser.Click
    GetWebUser()
  End Sub

  Private Sub btnResetWebUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetWebUser.Click
    ResetWebUser()
  End Sub

  ''' <summary>
  ''' Many handlers from here on listen to both a main-panel control and its AddBookings
  ''' counterpart, so editing either one re-evaluates the same required field. Text boxes use
  ''' TextChanged, lists use commit and validation events.
  ''' </summary>
  Private Sub txtEventName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEventName.TextChanged, txtAddBookingsEventName.TextChanged
    SetRequiredField(ReservationRequiredFields.EventName)
  End Sub

  Private Sub cboEventType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEventType.SelectionChangeCommitted, cboEventType.SelectedValueValidated, cboAddBookingsEventType.SelectionChangeCommitted, cboAddBookingsEventType.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.EventType)
  End Sub

  Private Sub cboReservationSource_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReservationSource.SelectionChangeCommitted, cboReservationSource.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.ReservationSource)
  End Sub

  Private Sub txtFirstContactTemp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstContactTemp.TextChanged
    SetRequiredField(ReservationRequiredFields.[FirstContactTemp])
  End Sub

  Private Sub txtSecondContactTemp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSecondContactTemp.TextChanged
    SetRequiredField(ReservationRequiredFields.[SecondContactTemp])
  End Sub

  Private Sub txtFirstContactPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFirstContactPhone.TextChanged
    SetRequiredField(ReservationRequiredFields.FirstContactPhone)
  End Sub

  Private Sub txtFirstContactFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstContactFax.TextChanged
    SetRequiredField(ReservationRequiredFields.FirstContactFax)
  End Sub

  Private Sub txtFirstContactEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstContactEmail.TextChanged
    SetRequiredField(ReservationRequiredFields.[FirstContactEmailAddress])
  End Sub

  Private Sub cboRoomSetupType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoomSetupType.SelectionChangeCommitted, cboRoomSetupType.SelectedValueValidated, cboAddBookingsSetupType.SelectionChangeCommitted, cboAddBookingsSetupType.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.SetupType)
  End Sub

  ''' <summary>
  ''' Uses Leave instead of TextChanged, so the count is evaluated once when focus moves away rather
  ''' than on each keystroke.
  ''' </summary>
  Private Sub txtSetupCount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetupCount.Leave, txtAddBookingsSetupCount.Leave
    SetRequiredField(ReservationRequiredFields.SetupCount)
  End Sub

  Private Sub cboPaymentType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaymentType.SelectionChangeCommitted, cboPaymentType.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.PaymentType)
  End Sub

  Private Sub txtBillingReference_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtBillingReference.TextChanged
    SetRequiredField(ReservationRequiredFields.BillingReference)
  End Sub

  Private Sub cboRatePlan_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRatePlan.SelectionChangeCommitted, cboRatePlan.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.[PricingPlan])
  End Sub

  Private Sub cboSalesCategory_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSalesCategory.SelectionChangeCommitted, cboSalesCategory.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.SalesCategory)
  End Sub

  Private Sub cboSalesPerson_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSalesPerson.SelectionChangeCommitted, cboSalesPerson.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.[Salesperson])
  End Sub

  Private Sub txtPONumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPONumber.TextChanged
    SetRequiredField(ReservationRequiredFields.PONumber)
  End Sub

  Private Sub cboEventCoordinator_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEventCoordinator.SelectionChangeCommitted, cboEventCoordinator.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.EventCoordinator)
  End Sub

  Private Sub numEstimatedCount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles numEstimatedCount.Leave
    SetRequiredField(ReservationRequiredFields.EstimatedCount)
  End Sub

  Private Sub cboCalendarStyle_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCalendarStyle.SelectionChangeCommitted, cboCalendarStyle.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.CalendarStyle)
  End Sub

  Private Sub cboWebTemplate_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWebTemplate.SelectionChangeCommitted, cboWebTemplate.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.WebTemplate)
  End Sub

  ''' <summary>
  ''' Double-clicking the UDF grid has the same effect as the Set Value button.
  ''' </summary>
  Private Sub btnUDFSetValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUDFSetValue.Click, dgvUDFs.DoubleClick
    SetUDFValue()
  End Sub

  Private Sub btnClearValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearValue.Click
    ClearUDFValue()
  End Sub

  Private Sub txtURL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtURL.TextChanged
    SetRequiredField(ReservationRequiredFields.URL)
  End Sub

  Private Sub cboHostLocation_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHostLocation.SelectionChangeCommitted, cboHostLocation.SelectedValueValidated, cboAddBookingsVCHost.SelectionChangeCommitted, cboAddBookingsVCHost.SelectedValueValidated
    SetRequiredField(ReservationRequiredFields.HostLocation)
  End Sub

  ''' <summary>
  ''' The required-field state for the host location is updated before the list is reloaded and the
  ''' tab shown or hidden.
  ''' </summary>
  Private Sub chkVideoConference_CheckedChanged(sender As Object, e As EventArgs) Handles chkVideoConference.CheckedChanged
    Try
      'Set the required field for the host location
      SetRequiredField(ReservationRequiredFields.HostLocation)

      'Load the host locations since the VC Room may have been checked/unchecked
      SetHostLocations()

      'Set the Tabs display status
      SetVideoConferenceTab()

    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' When AutoFillGroupFields is on, the new contact belongs to the group chosen in the combo,
  ''' which must have a value. Otherwise it belongs to intGroupID. Only an OK result from the edit
  ''' dialog changes the first-contact selection.
  ''' </summary>
  Private Sub CreateContact()
    Try
      Dim objContact As Contact

      If Variables.TELLERASettings.AutoFillGroupFields = True Then
        If cboGroup.CheckValueSelected() = Constants.EMSIDNothing Then
          Throw New Exception(Variables.TELLERASettings.GroupTitleSingular & " is required.", Variables.TELLERAException)
        End If

        objContact = New Contact(CInt(cboGroup.SelectedValue))
      Else
        objContact = New Contact(intGroupID)
      End If

      Dim frmContact As New frmContactEdit(objContact)

      If frmContact.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
        ' Contact data is reloaded with the new ID before the combo is pointed at that ID.
        GetContactData(objContact.ID)

        cboFirstContact.SelectedValue = objContact.ID
        SetFirstContact()
      End If

      objContact = Nothing

      ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here. This
      ' line is skipped if an exception is thrown earlier.
      frmContact.Dispose()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

#End Region

End Class
