' Moves resources and rooms between the available and selected lists of the navigator form,
' keeping the in-memory tables behind those grids in step. MoveResource copies rows from the
' available-resources grid into the table behind dvwResourcesSelected, taking pricing from
' dvwResourcePricing and storing sub-item choices in dstSelections keyed by the new row's ID; its
' remove cases delete resource rows together with those linked selections. MoveRoomsBestFit
' assigns or clears a room for each date in dsRoomDates and adjusts each room's "Days Available"
' count. ResequenceSelectedResources shifts the Sequence values of the selected resources. Each
' one ends by refreshing the grids and calling EnableNext.
#Region " Imports "
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reports
Imports TELLERA.Common.Classes
Imports System.Math
Imports TELLERA.Configuration
Imports TELLERA.Business.Rules.UserMessages
Imports TELLERA.Business.Rules
#End Region

Partial Public Class frmNavigatorTools
	Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Designer "

#End Region

#Region " Private Methods "

#Region " Move "

	''' <summary>
	''' intAction picks the case: add the rows selected in dgvResourcesAvailable, remove every
	''' selected resource, or remove only the rows selected in dgvResourcesSelected. Any exception
	''' goes to ErrorHandler.
	''' </summary>
	Private Sub MoveResource(ByVal intAction As ListAction)
		Dim dtb As DataTable
		Dim dtrResourcesSelected As DataRow
		Dim alSelected As ArrayList
		Dim i As Integer
		Dim j As Integer
		Dim frmNext As frmSelections
		Dim dvw As DataView
		Dim drv As DataRowView
		Dim dtrSelections As DataRow
		Try

			dtb = dvwResourcesSelected.Table
			alSelected = New ArrayList

			Select Case intAction

				Case ListAction.AddSelected

					'--- WARNING: if changes are made to what columns are visible on
					'--- this screen, i.e. any that have this problem added, remember
					'--- to make those changes to frmReserve too.
					For Each dgvr As DataGridViewRow In dgvResourcesAvailable.SelectedRows
						' A MinQuantity of 0 means no minimum. All warnings run in this loop
						' before any row is built, so answering No leaves the table untouched. No
						' is the default button.
						If dgvr.Cells("MinQuantity").Value <> 0 AndAlso dgvr.Cells("MinQuantity").Value > txtResourceQuantity.Value Then
							If MessageBox.Show(CStr(dgvr.Cells("Description").Value & ": Minimum Quantity of " & dgvr.Cells("MinQuantity").Value & " is required. Are you sure you wish to continue?"), "Minimum Quantity", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
						End If
						' Example: a quantity of 3 for a resource that serves 10 gives a message
						' of 30 people. There is no prompt when the quantity is 1.
						If Nz(dgvr.Cells("Serves").Value, 0) <> 0 AndAlso txtResourceQuantity.Value <> 1 Then
							If MessageBox.Show("Quantity specified for " & dgvr.Cells("Description").Value & " (Serves " & dgvr.Cells("Serves").Value & ") will serve " & (txtResourceQuantity.Value * dgvr.Cells("Serves").Value) & " people. Are you sure you wish to continue?", "Serves", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
						End If
					Next


					' The new Sequence and ID are one past the current highest, read from the
					' first row of the view sorted descending. On an empty table i and j stay 0.
					' The view is left sorted by "ID DESC" afterwards.
					dvwResourcesSelected.Sort = "Sequence DESC"
					If dvwResourcesSelected.Count Then
						i = dvwResourcesSelected.Item(0)("Sequence") + 1
					End If
					dvwResourcesSelected.Sort = "ID DESC"
					If dvwResourcesSelected.Count Then
						j = dvwResourcesSelected.Item(0)("ID") + 1
					End If
					For Each dgvr As DataGridViewRow In dgvResourcesAvailable.SelectedRows
						'If our resource has an Alert, let's show it!
						If Nz(dgvr.Cells("Alert").Value, String.Empty) <> String.Empty Then
							MessageBox.Show(CStr(dgvr.Cells("Alert").Value), "Resource Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
						End If
						' The row is built here but only added to dtb further down, so a cancelled
						' selections dialog never leaves a half-filled row in the table.
						dtrResourcesSelected = dtb.NewRow()
						' Every overriding resource in one add takes the same text from
						' txtTempResourceDescription.
						If dgvr.Cells("OverrideDescription").Value Then
							dtrResourcesSelected("Description") = txtTempResourceDescription.Text
							dtrResourcesSelected("OverrideDescription") = 1
						Else
							dtrResourcesSelected("Description") = dgvr.Cells("Description").Value
							dtrResourcesSelected("OverrideDescription") = 0
						End If
						dtrResourcesSelected("Quantity") = txtResourceQuantity.Value
						dtrResourcesSelected("ResourceID") = dgvr.Cells("ID").Value
						dtrResourcesSelected("ID") = j
						dtrResourcesSelected("Sequence") = i
						dtrResourcesSelected("MaintainInventory") = dgvr.Cells("MaintainInventory").Value
						dtrResourcesSelected("ResourceBlockID") = intCategoryResourceBlockID
						dtrResourcesSelected("Internal") = dgvr.Cells("Internal").Value
						dtrResourcesSelected("Notes") = Nz(dgvr.Cells("Notes").Value, String.Empty)
						' Only the first pricing row that matches the ResourceID is used. When
						' none matches, every price field is zeroed and the method is
						' PricingMethod.None.
						dvwResourcePricing.RowFilter = "ResourceID = " & dgvr.Cells("ID").Value
						If dvwResourcePricing.Count = 0 Then
							'--- this should NEVER happen...but when it does...
							dtrResourcesSelected("PricingMethodID") = PricingMethod.None
							dtrResourcesSelected("DiscountPercent") = 0
							dtrResourcesSelected("UnitPrice") = 0
							dtrResourcesSelected("MinimumCharge") = 0
							dtrResourcesSelected("MaxCharge") = 0
							dtrResourcesSelected("FlatAmount") = 0
							dtrResourcesSelected("HalfDayPrice") = 0
							dtrResourcesSelected("FullDayPrice") = 0
							dtrResourcesSelected("Hours") = 0
						Else
							drv = dvwResourcePricing.Item(0)
							dtrResourcesSelected("PricingMethodID") = drv("PricingMethodID")
							dtrResourcesSelected("DiscountPercent") = drv("DiscountPercent")
							dtrResourcesSelected("UnitPrice") = drv("Price")
							dtrResourcesSelected("MinimumCharge") = drv("MinimumCharge")
							dtrResourcesSelected("MaxCharge") = drv("MaxCharge")
							dtrResourcesSelected("FlatAmount") = drv("FlatAmount")
							dtrResourcesSelected("HalfDayPrice") = drv("HalfDayPrice")
							dtrResourcesSelected("FullDayPrice") = drv("FullDayPrice")
							dtrResourcesSelected("Hours") = drv("Hours")
						End If

						'--- check for selections!
						If dgvr.Cells("SubItemsExist").Value Then
							' When the resource has sub-items, the user picks them in
							' frmSelections. If the dialog does not return OK, the resource is
							' skipped and i and j do not advance.
							frmNext = New frmSelections(CInt(dgvr.Cells("ID").Value))
							If frmNext.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
								For Each dcpSelection As Selection In frmNext.Selections.Items
									dvw = dcpSelection.Items
									'--- this view should contain only those selections for this resource that are also selected
									dvw.RowFilter &= " AND Selected <> 0"
									For Each drvItem As DataRowView In dvw
										dtrSelections = dstSelections.Tables(0).NewRow()
										' SODID links each selection row to the ID j of the
										' resource row added below. Both remove cases match on it.
										dtrSelections("SODID") = j
										dtrSelections("ItemID") = drvItem("ID")
										dstSelections.Tables(0).Rows.Add(dtrSelections)
									Next
								Next
								dtb.Rows.Add(dtrResourcesSelected)
								'--- increase our sequence and identity for the next row, only if we successfully
								'--- add the resource above!
								i += 1
								j += 1
							End If
						Else
							dtb.Rows.Add(dtrResourcesSelected)
							i += 1
							j += 1
						End If
					Next

				Case ListAction.RemoveAll
					Dim aldtrSelections As New List(Of DataRow)
					' Rows are gathered first and removed after the loop because removing from a
					' DataRowCollection during For Each invalidates the enumerator. The same
					' reason applies to aldtrSelections.
					For Each dtrResourcesSelected In dtb.Rows
						alSelected.Add(dtrResourcesSelected)
						'--- now, check for selections!!!
						For Each dtrSelections In dstSelections.Tables(0).Rows
							If dtrSelections("SODID") = dtrResourcesSelected("ID") Then
								aldtrSelections.Add(dtrSelections)
							End If
						Next
						For Each dtrSelections In aldtrSelections
							dstSelections.Tables(0).Rows.Remove(dtrSelections)
						Next
						aldtrSelections.Clear()
					Next
					For Each dtrResourcesSelected In alSelected
						dtb.Rows.Remove(dtrResourcesSelected)
					Next

				Case ListAction.RemoveSelected
					Dim aldtrSelections As New List(Of DataRow)
					Dim alIDs As New ArrayList
					For Each dgvr As DataGridViewRow In dgvResourcesSelected.SelectedRows
						' The value in cell 3 is compared with each row's ID below.
						alIDs.Add(dgvr.Cells(3).Value)
					Next
					For Each dtrResourcesSelected In dtb.Rows
						If alIDs.Contains(dtrResourcesSelected("ID")) Then
							alSelected.Add(dtrResourcesSelected)
							'--- now, check for selections!!!
							For Each dtrSelections In dstSelections.Tables(0).Rows
								If dtrSelections("SODID") = dtrResourcesSelected("ID") Then
									aldtrSelections.Add(dtrSelections)
								End If
							Next
							For Each dtrSelections In aldtrSelections
								dstSelections.Tables(0).Rows.Remove(dtrSelections)
							Next
							aldtrSelections.Clear()
						End If
					Next
					For Each dtrResourcesSelected In alSelected
						dtb.Rows.Remove(dtrResourcesSelected)
					Next

			End Select

			' The grids are refreshed from the changed tables, and the Next button state is
			' re-evaluated.
			SetResources()
			EnableNext()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' dsRoomDates "Data" holds one row per date with its assigned Room and RoomID.
	''' dvwRoomDatesDates lists candidate rooms per date. dvwRoomDates holds one row per room with
	''' its "Days Available" count.
	''' </summary>
	Private Sub MoveRoomsBestFit(ByVal intAction As ListAction)
		Dim dvwAvailable As DataView
		Dim intCounter As Integer
		Dim drwAvailable As DataRowView
		Dim drwAvailableDates As DataRowView
		Dim dgvr As DataGridViewRow
		Dim alDates As ArrayList
		Dim alAvailable As ArrayList
		Dim dtmDate As Date
		Dim alAlerts As List(Of Integer)
		Try
			Windows.Forms.Cursor.Current = Cursors.WaitCursor

			'--- set up our rooms!
			dvwAvailable = New DataView
			alDates = New ArrayList
			alAvailable = New ArrayList
			alAlerts = New List(Of Integer)

			dvwAvailable.Table = dsRoomDates.Tables("Data")

			Select Case intAction

				Case ListAction.AddSelected
					'--- move the row, add it to selectedrooms
					'--- add the dates in available dates to dates
					'--- set the roomid, room in the dvwAvailable
					'--- reduce the days available by one
					dgvr = dgvAvailable.RowSelected

					' Keeps only the date rows offered for the single room the user picked.
					dvwRoomDatesDates.RowFilter = "ID = " & dgvr.Cells("ID").Value

					For Each drwAvailableDates In dvwRoomDatesDates
						If Nz(drwAvailableDates("Alert"), String.Empty) <> String.Empty Then
							' alAlerts makes a room's alert appear at most once, even though it
							' repeats on every date row for that room.
							If Not (alAlerts.Contains(CInt(dgvr.Cells("ID").Value))) Then
								alAlerts.Add(CInt(dgvr.Cells("ID").Value))
								MessageBox.Show(CStr(drwAvailableDates("Alert")), Variables.TELLERASettings.RoomTitleSingular & " Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
							End If
						End If

						dtmDate = CDate(drwAvailableDates("Date"))
						' Dates are matched as text in the user's short date format. Only dates
						' with no room yet are filled, so earlier assignments are kept.
						dvwAvailable.RowFilter = "Date = '" & Format(dtmDate, _
							Variables.TELLERAUser.FormatDateShort) & "' AND RoomID Is Null"
						If dvwAvailable.Count > 0 Then
							'--- add this date to our array list of selected rows!!!!
							alDates.Add(dtmDate)
							drwAvailable = dvwAvailable.Item(0)
							If Nz(drwAvailableDates("BuildingCode"), String.Empty) = String.Empty Then
								' The display text is "(Room)", or "(BuildingCode - Room)" when a
								' building code exists.
								drwAvailable("Room") = "(" & drwAvailableDates("Room") & ")"
							Else
								drwAvailable("Room") = "(" & drwAvailableDates("BuildingCode") & " - " & _
									drwAvailableDates("Room") & ")"
							End If
							drwAvailable("RoomID") = drwAvailableDates("ID")
							intCounter += 1
						End If
					Next

					' For each date just filled, every room marked Available and offered on that
					' date loses one day, stopping at 0. Example: a room with 2 days offered on
					' three filled dates goes to 1, then 0, and stays 0.
					dvwRoomDates.RowFilter = "Available <> 0"
					For Each drwAvailable In dvwRoomDates
						alAvailable.Add(drwAvailable("ID"))
					Next

					dvwRoomDatesDates.RowFilter = String.Empty
					For Each dteDate As Date In alDates
						dvwRoomDatesDates.RowFilter = "Date = '" & Format(dteDate, Variables.TELLERAUser.FormatDateShort) & "'"
						For Each drwAvailableDates In dvwRoomDatesDates
							If alAvailable.Contains(drwAvailableDates("ID")) Then
								dvwRoomDates.RowFilter = "ID = " & drwAvailableDates("ID")
								drwAvailable = dvwRoomDates.Item(0)
								'--- reduce days available!!!
								If drwAvailable("Days Available") > 0 Then
									'--- don't let me go below 0, yo!
									drwAvailable("Days Available") -= 1
								End If
							End If
						Next
					Next

					'--- now, commit the changes!!!
					dvwRoomDates.Table.AcceptChanges()

				Case ListAction.RemoveSelected
					'--- ok, select counts and see if they are zero...if so, just delete the row, else
					'--- check for available days and set it if it is zero!!!!
					For Each dgvr In dgvSelected.SelectedRows
						' Rows with no RoomID are skipped. Cell 0 supplies the date and cell 2 the
						' room ID used in the filter.
						If Not CBool(Nz(dgvr.Cells("RoomID").Value, 0) = 0) Then
							'--- set the days left on our Available list
							dtmDate = CDate(dgvr.Cells(0).Value)
							alDates.Add(dtmDate)
							dvwAvailable.RowFilter = "Date = '" & Format(dtmDate, _
								Variables.TELLERAUser.FormatDateShort) & "' AND RoomID = " & dgvr.Cells(2).Value

							If dvwAvailable.Count > 0 Then
								drwAvailable = dvwAvailable.Item(0)
								' The date goes back to the unassigned state, the same state
								' RemoveAll uses.
								drwAvailable("Room") = "( )"
								drwAvailable("RoomID") = DBNull.Value
							End If

							'--- now set the days available on our select screen list
							'--- first check to see if we have it!
							dvwRoomDatesDates.RowFilter = "Date = '" & Format(dtmDate, _
								Variables.TELLERAUser.FormatDateShort) & "'"
							For Each drwAvailableDates In dvwRoomDatesDates
								' alAvailable collects each room offered on a freed date once, so
								' the loop below adds days only to those rooms.
								If Not CBool(alAvailable.Contains(drwAvailableDates("ID"))) Then
									alAvailable.Add(drwAvailableDates("ID"))
								End If
							Next
						End If
					Next

					' Each freed date gives one day back to every collected room offered on it,
					' reversing the decrement done when adding.
					For Each dtmDate In alDates
						dvwRoomDatesDates.RowFilter = "Date = '" & Format(dtmDate, _
							Variables.TELLERAUser.FormatDateShort) & "'"
						For Each drwAvailableDates In dvwRoomDatesDates
							If alAvailable.Contains(drwAvailableDates("ID")) Then
								dvwRoomDates.RowFilter = "ID = " & drwAvailableDates("ID")
								drwAvailable = dvwRoomDates.Item(0)
								'--- add day back in (one)
								drwAvailable("Days Available") += 1
							End If
						Next
					Next


				' dvwAvailable has no filter here, so every date loses its room. Rooms marked
				' Available get their OriginalDaysAvailable back.
				Case ListAction.RemoveAll
					For Each drwAvailable In dvwAvailable
						drwAvailable("Room") = "( )"
						drwAvailable("RoomID") = DBNull.Value
					Next

					dvwRoomDates.RowFilter = "Available <> 0"
					For Each drwAvailable In dvwRoomDates
						'--- just set all days available back to normal
						drwAvailable("Days Available") = drwAvailable("OriginalDaysAvailable")
					Next
			End Select

			' Committing clears the row states so the edits are not seen as pending changes.
			' SetChangeRoomListBoxes then rebuilds both lists.
			dvwRoomDates.Table.AcceptChanges()
			SetChangeRoomListBoxes()
			EnableNext()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

	''' <summary>
	''' The code walks dvwResourcesSelected in view order, with intCounter as the current index.
	''' Each selected row's Sequence moves by one. The neighbouring row (the previous one when
	''' moving up, the next one when moving down) is shifted the other way by one plus
	''' intResequence. intResequence counts the selected neighbours met in a row before an
	''' unselected one and is reset once it has been applied.
	''' </summary>
	Private Sub ResequenceSelectedResources(ByVal blnMoveUp As Boolean)
		Dim alSelectedIDs As ArrayList
		Dim drw As DataRowView
		Dim drwOther As DataRowView
		Dim intCounter As Integer
		Dim intResequence As Integer
		Try

			alSelectedIDs = New ArrayList

			For Each dgvr As DataGridViewRow In dgvResourcesSelected.SelectedRows
				alSelectedIDs.Add(dgvr.Cells(3).Value)
			Next

			For Each drw In dvwResourcesSelected
				If alSelectedIDs.Contains(drw("ID")) Then
					If blnMoveUp Then
						'--- simple, unless we have to resequence!
						drwOther = dvwResourcesSelected.Item(intCounter - 1)
						If Not alSelectedIDs.Contains(drwOther("ID")) Then
							drwOther("Sequence") += (1 + intResequence)
							intResequence = 0
						Else
							intResequence += 1
						End If
						drw("Sequence") -= 1
					Else
						'--- simple, unless we have to resequence!
						drwOther = dvwResourcesSelected.Item(intCounter + 1)
						If Not alSelectedIDs.Contains(drwOther("ID")) Then
							drwOther("Sequence") -= (1 + intResequence)
							intResequence = 0
						Else
							intResequence += 1
						End If
						drw("Sequence") += 1
					End If
				End If
				intCounter += 1
			Next

			' Changes are committed before SetResources rebuilds the grid from the table.
			dvwResourcesSelected.Table.AcceptChanges()
			SetResources()

			' Rebuilding the grid drops the selection, so the moved rows are reselected by their
			' cell-3 ID. This lets the user move them again and lets EnableResourceButtons see
			' them.
			For Each dgvr As DataGridViewRow In dgvResourcesSelected.Rows
				If alSelectedIDs.Contains(dgvr.Cells(3).Value) Then
					dgvr.Selected = True
				End If
			Next

			EnableResourceButtons()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Uses the form's current intReservationID in the two-argument overload.
	''' </summary>
	Private Function ReservationCategoriesUsed(ByVal blnShowAll As Boolean) As DataView
		Return ReservationCategoriesUsed(blnShowAll, intReservationID)
	End Function

#End Region

End Class
