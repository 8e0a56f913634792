' Edits a group on a form: it deletes billing references and PO numbers from their grids, copies
' control values into the Group object, sets captions and lookup lists, and runs a two-grid picker
' for web users. The web user picker keeps its state in dvwWebUsersAvailable and
' dvwWebUsersSelected. FillWebUsers can reload the available list through List.GroupWebUsers and
' carry earlier choices onto the new rows, then rebinds both grids using strFilterAvailable and
' strFilterSelected. MoveWebUsers changes the Selected flags in both views and then calls
' FillWebUsers(False) to redraw. GetFieldValues hands the billing reference, PO number and
' selected web user views to the Group.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmGroupEdit
	Inherits TELLERA.Common.BaseObjects.EditForm

#Region "Methods"

	''' <summary>
	''' Rows that were never saved (PreExisting = 0) are removed outright. Saved rows stay in the
	''' grid, flagged Edited = 1 and with an empty BillingReference.
	''' </summary>
	Private Sub DeleteBillingReferences()
		Try
			' The exception built with Variables.TELLERAException goes to the Catch, where
			' ErrorHandler reports it, and Finally restores the cursor.
			If dgvBillingReferences.SelectedRows.Count = 0 Then
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			Else
				Me.Cursor = Cursors.WaitCursor
				' This is set before any row is touched, so the form counts as changed even if a
				' later step throws.
				DataChanged = True
				' Have to get the rows in a collection first, because they will be no longer selected when the rows are deleted.
				Dim lstRow As New List(Of DataGridViewRow)
				For Each rowDataGridView As DataGridViewRow In dgvBillingReferences.SelectedRows
					' The grid's new-row placeholder can't be removed, so it is left out.
					If Not rowDataGridView.IsNewRow Then lstRow.Add(rowDataGridView)
				Next

				For Each rowDataGridView As DataGridViewRow In lstRow
					If rowDataGridView.Cells("PreExisting").Value = 0 Then
						dgvBillingReferences.Rows.Remove(rowDataGridView)
					Else
						rowDataGridView.Cells("Edited").Value = 1
						rowDataGridView.Cells("BillingReference").Value = String.Empty
					End If
				Next

				' AcceptChanges turns pending row states into unchanged ones, so only the Edited
				' column records which saved rows were blanked.
				dvwBillingReferences.Table.AcceptChanges()
				dgvBillingReferences.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try
	End Sub

	''' <summary>
	''' Works the same way as DeleteBillingReferences, but on the PO number grid and its PONumber
	''' column.
	''' </summary>
	Private Sub DeletePONumbers()
		Try
			If dgvPONumbers.SelectedRows.Count = 0 Then
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			Else
				Me.Cursor = Cursors.WaitCursor
				DataChanged = True
				' Have to get the rows in a collection first, because they will be no longer selected when the rows are deleted.
				Dim lstRow As New List(Of DataGridViewRow)
				For Each rowDataGridView As DataGridViewRow In dgvPONumbers.SelectedRows
					If Not rowDataGridView.IsNewRow Then lstRow.Add(rowDataGridView)
				Next

				For Each rowDataGridView As DataGridViewRow In lstRow
					If rowDataGridView.Cells("PreExisting").Value = 0 Then
						dgvPONumbers.Rows.Remove(rowDataGridView)
					Else
						rowDataGridView.Cells("Edited").Value = 1
						rowDataGridView.Cells("PONumber").Value = String.Empty
					End If
				Next

				dvwPONumbers.Table.AcceptChanges()
				dgvPONumbers.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try
	End Sub

	''' <summary>
	''' The base values are read first, then the Group's EditMode decides how much is copied. Group
	''' copies every field, WebUsersOnly copies only the web user view, and CalculationsOnly copies
	''' only the calculations. DirectCast throws InvalidCastException if TELLERAObject is not a
	''' Group.
	''' </summary>
	Protected Overrides Sub GetFieldValues()
		MyBase.GetFieldValues()

		Select Case DirectCast(TELLERAObject, Group).EditMode
			Case Group.GroupEditMode.Group
				DirectCast(TELLERAObject, Group).GroupName = txtGroupName.Text
				DirectCast(TELLERAObject, Group).Address1 = txtAddress1.Text
				DirectCast(TELLERAObject, Group).Address2 = txtAddress2.Text
				DirectCast(TELLERAObject, Group).City = txtCity.Text
				DirectCast(TELLERAObject, Group).State = txtState.Text
				DirectCast(TELLERAObject, Group).ZipCode = txtZipCode.Text
				DirectCast(TELLERAObject, Group).Country = txtCountry.Text
				DirectCast(TELLERAObject, Group).InternationalFormat = chkInternational.Checked
				DirectCast(TELLERAObject, Group).GroupTypeID = CInt(cboGroupType.CheckValueSelected())
				DirectCast(TELLERAObject, Group).Phone = txtPhone.Text
				DirectCast(TELLERAObject, Group).Fax = txtFax.Text
				DirectCast(TELLERAObject, Group).EmailAddress = txtEmailAddress.Text
				DirectCast(TELLERAObject, Group).URL = txtURL.Text
				DirectCast(TELLERAObject, Group).ProximityCode = txtProximityCode.Text
				DirectCast(TELLERAObject, Group).ContactID = CInt(cboContact.CheckValueSelected())
				DirectCast(TELLERAObject, Group).DefineContacts = chkDefineContacts.Checked
				DirectCast(TELLERAObject, Group).RatePlanID = CInt(cboRatePlan.CheckValueSelected())
				DirectCast(TELLERAObject, Group).AccountID = CInt(cboAccount.CheckValueSelected())
				DirectCast(TELLERAObject, Group).PayTypeID = CInt(cboPaymentType.CheckValueSelected())
				DirectCast(TELLERAObject, Group).SalesRepID = CInt(cboSalesperson.CheckValueSelected())
				DirectCast(TELLERAObject, Group).EventCoordID = CInt(cboEventCoordinator.CheckValueSelected())
				DirectCast(TELLERAObject, Group).SalesCategoryID = CInt(cboSalesCategory.CheckValueSelected())
				' The combo's value is converted to Integer and then cast to the GroupStatus enum.
				DirectCast(TELLERAObject, Group).GroupStatusID = CType(CInt(cboStatus.CheckValueSelected()), GroupStatus)
				DirectCast(TELLERAObject, Group).ExternalReference = txtExternalReference.Text
				DirectCast(TELLERAObject, Group).VIP = chkVIP.Checked
				DirectCast(TELLERAObject, Group).DisplayOnWeb = chkDisplayOnWeb.Checked
				DirectCast(TELLERAObject, Group).PhoneLabel = lcbPhoneLabel.LabelText
				DirectCast(TELLERAObject, Group).FaxLabel = lcbFaxLabel.LabelText
				DirectCast(TELLERAObject, Group).BillingReference = txtBillingReference.Text
				DirectCast(TELLERAObject, Group).PONumber = txtPONumber.Text
				DirectCast(TELLERAObject, Group).Calculations = pikCalculations.Items
				DirectCast(TELLERAObject, Group).BillingReferences = dvwBillingReferences
				DirectCast(TELLERAObject, Group).PONumbers = dvwPONumbers
				DirectCast(TELLERAObject, Group).UserID = txtUserID.Text
				DirectCast(TELLERAObject, Group).PersonnelNumber = txtPersonnelNumber.Text
				DirectCast(TELLERAObject, Group).BadgeNumber = txtBadgeNumber.Text
				DirectCast(TELLERAObject, Group).NetworkID = txtNetworkID.Text
				DirectCast(TELLERAObject, Group).WebUsers = dvwWebUsersSelected
			Case Group.GroupEditMode.WebUsersOnly
				DirectCast(TELLERAObject, Group).WebUsers = dvwWebUsersSelected
			Case Group.GroupEditMode.CalculationsOnly
				' All the fields on the screen are calculations, so only need to update the group object once
				DirectCast(TELLERAObject, Group).Calculations = pikCalculations.Items
		End Select


		' This runs for every edit mode, so intGroupID always matches the group's ID afterwards.
		intGroupID = DirectCast(TELLERAObject, Group).ID
	End Sub
	''' <summary>
	''' Captions are built from the configured terms. For example, if GroupTitleSingular is "Team",
	''' the type label reads "Team Type:".
	''' </summary>
	Protected Overrides Sub SetLabels()
		MyBase.SetLabels()
		Me.Text = Variables.TELLERASettings.GroupTitleSingular
		tabDescription.Text = Variables.TELLERASettings.GroupTitleSingular
		lblGroupType.Text = Variables.TELLERASettings.GroupTitleSingular & " Type:"
		lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
		lblExternalReference.Text = Variables.TELLERASettings.ExternalReferenceTitle & ":"
		lblSalesCategory.Text = Variables.TELLERASettings.SalesCategoryTitleSingular & ":"
		lblPONumber.Text = Variables.TELLERASettings.PONumberTitle & ":"
		lblPaymentType.Text = Variables.TELLERASettings.PaymentTypeTitleSingular & ":"
		lblEventCoordinator.Text = Variables.TELLERASettings.EventCoordinatorTitle & ":"
		lblSalesperson.Text = Variables.TELLERASettings.SalespersonTitle & ":"
		tabBillingReferences.Text = Variables.TELLERASettings.BillingReferenceTitlePlural
		lcbPhoneLabel.DataSource = LocalList.PhoneFaxLabels()
		lcbFaxLabel.DataSource = LocalList.PhoneFaxLabels()
		tabPONumbers.Text = Variables.TELLERASettings.PONumberTitlePlural
	End Sub
	''' <summary>
	''' Each lookup is passed the group's current ID for its field. The rate plan list gets the
	''' inverse of the RatePlanRequired setting as its first argument.
	''' </summary>
	Protected Overrides Sub SetFieldDataSources()
		MyBase.SetFieldDataSources()
		cboGroupType.DataSource = List.GroupTypes(True, False, DirectCast(TELLERAObject, Group).GroupTypeID)
		cboContact.DataSource = List.Contacts(DirectCast(TELLERAObject, Group).ID, Not DirectCast(TELLERAObject, Group).DefineContacts, True, DirectCast(TELLERAObject, Group).ContactID)
		cboRatePlan.DataSource = List.RatePlans(Not Variables.TELLERASettings.RatePlanRequired, DirectCast(TELLERAObject, Group).RatePlanID)
		cboAccount.DataSource = List.Accounts(True)
		cboPaymentType.DataSource = List.PaymentTypes(True, DirectCast(TELLERAObject, Group).PayTypeID)
		cboSalesperson.DataSource = List.SalesPersons(DirectCast(TELLERAObject, Group).SalesRepID, -9999)
		cboEventCoordinator.DataSource = List.EventCoordinators(DirectCast(TELLERAObject, Group).EventCoordID, -9999)
		cboSalesCategory.DataSource = List.SalesCategories(True, DirectCast(TELLERAObject, Group).SalesCategoryID)
		cboStatus.DataSource = LocalList.GroupStatuses()
		cboSearchBy.DataSource = LocalList.WebSearchMethods()
	End Sub
	''' <summary>
	''' With blnRefillList False, this only rebinds the current views. With True, it reloads the
	''' available list first.
	''' </summary>
	Private Sub FillWebUsers(Optional blnRefillList As Boolean = False)
		Try
			Me.Cursor = Cursors.WaitCursor

			'Repopulate from database
			If blnRefillList Then
				' During initialization, the list loads with empty name patterns. Otherwise a
				' Search By method is required.
				If blnInitializing = False Then
					Dim strWebUserSearch As String
					If cboSearchBy.Text Is Nothing OrElse cboSearchBy.Text.Length = 0 Then
						cboSearchBy.Focus()
						Throw New Exception("Search By is required.", Variables.TELLERAException)
					Else
						' If SelectedValue is some other method, neither case runs and the
						' available view is not reloaded.
						Select Case CType(cboSearchBy.SelectedValue, WebSearchMethod)
							Case WebSearchMethod.FirstName
								' Asterisks become the % wildcard and a trailing % is added. For
								' example, "J*n" becomes "J%n%", which is used as the first-name
								' pattern while the last name is "%".
								strWebUserSearch = txtWebUserSearch.Text.Replace("*", "%") + "%"
								dvwWebUsersAvailable = List.GroupWebUsers(DirectCast(TELLERAObject, Group).ID, strWebUserSearch, "%", Variables.TELLERAUser.WebUserNumberOfRecords)
							Case WebSearchMethod.LastName
								strWebUserSearch = txtWebUserSearch.Text.Replace("*", "%") + "%"
								dvwWebUsersAvailable = List.GroupWebUsers(DirectCast(TELLERAObject, Group).ID, "%", strWebUserSearch, Variables.TELLERAUser.WebUserNumberOfRecords)
						End Select
					End If
				Else
					dvwWebUsersAvailable = List.GroupWebUsers(DirectCast(TELLERAObject, Group).ID, String.Empty, String.Empty, Variables.TELLERAUser.WebUserNumberOfRecords)
				End If

				'Save selected rows in dataview table before binding
				dvwWebUsersSelected.RowFilter = Nothing
				' The selected view's filter was cleared first, so every selected row is visited.
				' Its Selected flag is copied onto the matching row in the freshly loaded list,
				' which keeps choices that are not yet saved.
				For Each rowDataView As DataRowView In dvwWebUsersSelected
					dvwWebUsersAvailable.RowFilter = "WebUserID = " & rowDataView("WebUserID")
					If dvwWebUsersAvailable.Count > 0 Then
						For Each rowDataView2 As DataRowView In dvwWebUsersAvailable
							rowDataView2.Item("Selected") = rowDataView.Item("Selected")
						Next
					End If
				Next
			End If

			' The stored filters decide which rows each grid shows. The header count is taken
			' after binding, for example "Available (12)".
			dvwWebUsersAvailable.RowFilter = strFilterAvailable
			dgvWebUsersAvailable.DataSource = dvwWebUsersAvailable
			dgvWebUsersAvailable.Columns(0).HeaderText = "Available (" & dgvWebUsersAvailable.Rows.Count & ")"
			' The first column is auto-sized only when the grid has no saved column layout.
			If Not dgvWebUsersAvailable.ColumnsSaved Then dgvWebUsersAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

			dvwWebUsersSelected.RowFilter = strFilterSelected
			dgvWebUsersSelected.DataSource = dvwWebUsersSelected
			dgvWebUsersSelected.Columns(0).HeaderText = "Selected (" & dgvWebUsersSelected.Rows.Count & ")"
			If Not dgvWebUsersSelected.ColumnsSaved Then dgvWebUsersSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

			' Both selections are cleared before ButtonControlWebUsers runs, so after every fill
			' both single-move buttons are disabled.
			dgvWebUsersAvailable.ClearSelection()
			dgvWebUsersSelected.ClearSelection()
			ButtonControlWebUsers()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try
	End Sub
	''' <summary>
	''' Each move button is enabled only while its own grid has at least one selected row.
	''' </summary>
	Private Sub ButtonControlWebUsers()
		Try

			btnWebUsersAddSelected.Enabled = dgvWebUsersAvailable.SelectedRows.Count > 0
			btnWebUsersRemoveSelected.Enabled = dgvWebUsersSelected.SelectedRows.Count > 0
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' To move rows in, each available row is looked up in the selected view by WebUserID. If it is
	''' missing, a new row is added to dtbWebUsersSelected with Selected = ListType.Selected. If it
	''' exists, the existing row's flag is set. To move rows out, rows are never deleted; their
	''' Selected flags are set to NotSelected in both views.
	''' </summary>
	Private Sub MoveWebUsers(intAction As TELLERA.Common.Constants.ListAction)
		Try
			Me.Cursor = Cursors.WaitCursor
			Dim strWebUserIDs As String = String.Empty
			Select Case intAction
				' All walks the available view with whatever filter it currently has, which is the
				' one set by the last FillWebUsers.
				Case ListAction.All
					For Each rowDataView As DataRowView In dvwWebUsersAvailable
						dvwWebUsersSelected.RowFilter = "WebUserID = " & rowDataView.Item("WebUserID")
						If dvwWebUsersSelected.Count = 0 Then
							Dim rowTable As DataRow = dtbWebUsersSelected.NewRow
							' Columns are copied by name, so every column of dtbWebUsersSelected
							' must also exist in the available row. Otherwise the lookup throws
							' and ErrorHandler reports it.
							For Each column As DataColumn In dtbWebUsersSelected.Columns
								If column.ColumnName = "Selected" Then
									rowTable(column.ColumnName) = ListType.Selected
								Else
									rowTable(column.ColumnName) = rowDataView.Row(column.ColumnName)
								End If
							Next
							dtbWebUsersSelected.Rows.Add(rowTable)
						Else
							For Each rowDataView2 As DataRowView In dvwWebUsersSelected
								rowDataView2.BeginEdit()
								rowDataView2.Item("Selected") = ListType.Selected
							Next
						End If
						rowDataView.BeginEdit()
						rowDataView.Item("Selected") = ListType.Selected
					Next
					dvwWebUsersAvailable.Table.AcceptChanges()
					dvwWebUsersSelected.Table.AcceptChanges()
				Case ListAction.AddSelected
					' Cell 2 supplies the WebUserID. For example, selected IDs 5 and 9 give
					' "5,9,", which is trimmed and wrapped into "WebUserID In (5,9)".
					For Each row As DataGridViewRow In dgvWebUsersAvailable.SelectedRows
						strWebUserIDs = strWebUserIDs & row.Cells(2).Value & ","
					Next
					' With no selected rows, the length is -1 and Mid throws, which ErrorHandler
					' reports. The Add button is enabled only when rows are selected.
					strWebUserIDs = Mid(strWebUserIDs, 1, strWebUserIDs.Length - 1)
					strWebUserIDs = "WebUserID In (" & strWebUserIDs & ")"
					dvwWebUsersAvailable.RowFilter = strWebUserIDs

					For Each rowDataView As DataRowView In dvwWebUsersAvailable
						dvwWebUsersSelected.RowFilter = "WebUserID = " & rowDataView.Item("WebUserID")
						If dvwWebUsersSelected.Count = 0 Then
							Dim rowTable As DataRow = dtbWebUsersSelected.NewRow
							For Each column As DataColumn In dtbWebUsersSelected.Columns
								If column.ColumnName = "Selected" Then
									rowTable(column.ColumnName) = ListType.Selected
								Else
									rowTable(column.ColumnName) = rowDataView.Row(column.ColumnName)
								End If
							Next
							dtbWebUsersSelected.Rows.Add(rowTable)
						Else
							For Each rowDataView2 As DataRowView In dvwWebUsersSelected
								rowDataView2.Item("Selected") = ListType.Selected
							Next
						End If
						rowDataView.BeginEdit()
						rowDataView.Item("Selected") = ListType.Selected
					Next
					dvwWebUsersAvailable.Table.AcceptChanges()
					dvwWebUsersSelected.Table.AcceptChanges()
				' RemoveAll clears the Selected flag on every row of the selected view's current
				' filter, and on its match in the available view.
				Case ListAction.RemoveAll
					For Each rowDataView As DataRowView In dvwWebUsersSelected
						rowDataView.BeginEdit()
						rowDataView.Item("Selected") = ListType.NotSelected
						dvwWebUsersAvailable.RowFilter = "WebUserID = " & rowDataView.Item("WebUserID")
						If dvwWebUsersAvailable.Count > 0 Then
							For Each rowDataView2 As DataRowView In dvwWebUsersAvailable
								rowDataView2.BeginEdit()
								rowDataView2.Item("Selected") = ListType.NotSelected
							Next
						End If
					Next
					dvwWebUsersAvailable.Table.AcceptChanges()
					dvwWebUsersSelected.Table.AcceptChanges()
				Case ListAction.RemoveSelected
					For Each row As DataGridViewRow In dgvWebUsersSelected.SelectedRows
						strWebUserIDs = strWebUserIDs & row.Cells(2).Value & ","
					Next
					' This builds the same kind of "WebUserID In (...)" filter as AddSelected, but
					' from the selected grid.
					strWebUserIDs = Mid(strWebUserIDs, 1, strWebUserIDs.Length - 1)
					strWebUserIDs = "WebUserID In (" & strWebUserIDs & ")"
					dvwWebUsersSelected.RowFilter = strWebUserIDs

					For Each rowDataView As DataRowView In dvwWebUsersSelected
						rowDataView.BeginEdit()
						rowDataView.Item("Selected") = ListType.NotSelected
						dvwWebUsersAvailable.RowFilter = "WebUserID = " & rowDataView.Item("WebUserID")
						If dvwWebUsersAvailable.Count > 0 Then
							For Each rowDataView2 As DataRowView In dvwWebUsersAvailable
								rowDataView2.BeginEdit()
								rowDataView2.Item("Selected") = ListType.NotSelected
							Next
						End If
					Next
					dvwWebUsersAvailable.Table.AcceptChanges()
					dvwWebUsersSelected.Table.AcceptChanges()
			End Select
			' After any action, the form is marked changed. FillWebUsers(False) then reapplies the
			' stored filters without querying the database again, which replaces the temporary ID
			' filters set above.
			DataChanged = True
			FillWebUsers(False)

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try
	End Sub

#End Region

End Class
