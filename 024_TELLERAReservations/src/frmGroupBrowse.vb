' Browses groups in a DevExpress grid (gvData) with a lower detail grid (dgvGroupItems) whose tabs
' show contacts, properties, reminders, comments, attachments, user defined fields and
' reservations for the focused group. Moving focus in gvData starts tmrDoubleClick, and its tick
' loads the detail pane through SetGroupItems and SetButtons unless a double-click has already
' done so. When shown modally the form acts as a picker, with SelectGroup and the read-only
' properties exposing the chosen group's values held in private fields. Splitter position and grid
' layout are saved back to the user settings, and every handler routes exceptions to
' Functions.ErrorHandler, including the user-facing messages thrown with
' Variables.TELLERAException as the inner exception.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.Data
Imports TELLERA.Common.Globals

Partial Public Class frmGroupBrowse

	Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Properties"

	''' <summary>
	''' Read-only view of intGroupID; the report menu handlers below pass this same field, with
	''' strGroupName, to PrintGroupReport.
	''' </summary>
	Public ReadOnly Property GroupID() As Integer
		Get
			Return intGroupID
		End Get
	End Property

	Public ReadOnly Property GroupName() As String
		Get
			Return strGroupName
		End Get
	End Property

	Public ReadOnly Property Phone() As String
		Get
			Return strPhone
		End Get
	End Property

	Public ReadOnly Property Fax() As String
		Get
			Return strFax
		End Get
	End Property

	Public ReadOnly Property PhoneLabel() As String
		Get
			Return strPhoneLabel
		End Get
	End Property

	Public ReadOnly Property FaxLabel() As String
		Get
			Return strFaxLabel
		End Get
	End Property

	Public ReadOnly Property EmailAddress() As String
		Get
			Return strEmailAddress
		End Get
	End Property

	''' <summary>
	''' intContactID is updated by dgvGroupItems_SelectionChanged only when the Contacts tab shows
	''' exactly one selected row; otherwise it keeps its previous value.
	''' </summary>
	Public ReadOnly Property ContactID() As Integer
		Get
			Return intContactID
		End Get
	End Property

	Public ReadOnly Property ContactRequired() As Boolean
		Get
			Return blnContactRequired
		End Get
	End Property

	Public ReadOnly Property RatePlanID() As Integer
		Get
			Return intRatePlanID
		End Get
	End Property

	Public ReadOnly Property BillingReference() As String
		Get
			Return strBillingReference
		End Get
	End Property

	Public ReadOnly Property PONumber() As String
		Get
			Return strPONumber
		End Get
	End Property

	Public ReadOnly Property EventCoordinatorID() As Integer
		Get
			Return intEventCoordinatorID
		End Get
	End Property

	Public ReadOnly Property SalesCategoryID() As Integer
		Get
			Return intSalesCategoryID
		End Get
	End Property

	Public ReadOnly Property SalesRepID() As Integer
		Get
			Return intSalesRepID
		End Get
	End Property

	Public ReadOnly Property PayTypeID() As Integer
		Get
			Return intPayTypeID
		End Get
	End Property

	Public ReadOnly Property GroupsChanged() As Boolean
		Get
			Return blnNewGroupsChanged
		End Get
	End Property

	Public ReadOnly Property LiteTempContact() As String
		Get
			Return strLiteTempContact
		End Get
	End Property

	Public ReadOnly Property VIP() As Boolean
		Get
			Return blnVIP
		End Get
	End Property

	Public ReadOnly Property GroupStatus() As TELLERA.Common.Constants.GroupStatus
		Get
			Return enumGroupStatus
		End Get
	End Property

	''' <summary>
	''' A caller sets this to True to ask for a reload, and frmGroupBrowse_Activated consumes the
	''' request once.
	''' </summary>
	Public Property RefreshList() As Boolean
		Get
			Return _RefreshList
		End Get
		Set(ByVal Value As Boolean)
			_RefreshList = Value
		End Set
	End Property

	Public Property AllowBadGroupSelection() As Boolean
		Get
			Return _AllowBadGroupSelection
		End Get
		Set(ByVal Value As Boolean)
			_AllowBadGroupSelection = Value
		End Set
	End Property

#End Region

#Region "Form Events"

	''' <summary>
	''' Activated fires every time the form regains focus, so the flag is cleared before the reload
	''' is queued, making each request run only once. The reload runs on the tmrRefresh tick, which
	''' is processed after this event returns.
	''' </summary>
	Private Sub frmGroupBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

		Try

			If RefreshList Then

				RefreshList = False

				tmrRefresh.Enabled = True

			Else

				' With no reload pending, activation only returns the caret to the name filter
				' when the filter tab is showing.
				If tabGroupsBase.SelectedTab Is tabFilter Then txtGroupName.Focus()

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	''' <summary>
	''' The layout is saved only after a list type has been loaded (NotSet means none has) and
	''' blnSaveGridView permits it. The settings are keyed by this form, gvData and
	''' CInt(intPreviousListType), with an empty string and category 0.
	''' </summary>
	Private Sub frmGroupBrowse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

		Try

			If intPreviousListType <> Common.Constants.GroupBrowseListType.NotSet AndAlso blnSaveGridView Then

				Common.Controls.Variables.TELLERAGridSettings.Save(DirectCast(Me, Form), gvData, String.Empty, CInt(intPreviousListType), CType(0, Common.Constants.CategoryType))

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub frmGroupBrowse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Call FillForm()

	End Sub

	''' <summary>
	''' Despite its name, this handles tmrRefresh.Tick. The timer is disabled first so the reload
	''' runs once rather than on every interval.
	''' </summary>
	Private Sub mnuDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick

		Me.tmrRefresh.Enabled = False : Call FillGroups()

	End Sub

	''' <summary>
	''' The list is reloaded only when the options dialog returns OK. Dispose is called explicitly
	''' because a form shown with ShowDialog is not disposed when it closes.
	''' </summary>
	Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click

		Try

			Dim frmGroupOptions As New frmGroupOptions

			If frmGroupOptions.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

				Call FillGroups() : Call txtSearch.Focus()

			End If

			Call frmGroupOptions.Dispose()

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	''' <summary>
	''' blnContactSelected is set before SelectGroup so that it reflects the current tab and row. It
	''' is True only when the Contacts tab is active and a detail row is selected.
	''' </summary>
	Private Sub btnGroupSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupSelect.Click

		Try

			blnContactSelected = (tabGroups.SelectedTab Is tabContacts AndAlso dgvGroupItems.RowSelected IsNot Nothing) : Call SelectGroup()

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub tabGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Call FillList()

	End Sub

	''' <summary>
	''' Negative row handles, such as group rows, are ignored. Instead of loading details at once,
	''' the handler starts tmrDoubleClick so that a following double-click can take over the load.
	''' </summary>
	Private Sub gvData_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvData.FocusedRowChanged

		Try

			If e.FocusedRowHandle < 0 Then Exit Sub

			tmrDoubleClick.Enabled = True

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	''' <summary>
	''' In hoteling-wizard mode, the template menu drops down under the button when templates exist;
	''' with no templates it goes straight to NewReservation. Otherwise a plain group is added.
	''' </summary>
	Private Sub btnGroupNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupNew.Click

		Try

			If blnHotelingWizard Then

				If ctxReservationWizardTemplates.Items.Count > 0 Then

					ctxReservationWizardTemplates.Show(pnlGroupControl, New Drawing.Point((CType((btnGroupNew.Left), Integer)), (CType((btnGroupNew.Top + btnGroupNew.Height), Integer))))

				Else

					Call NewReservation()

				End If

			Else

				Call AddNewGroup()

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub btnGroupOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupOpen.Click

		Call OpenGroup()

	End Sub

	Private Sub btnGroupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupDelete.Click

		Call DeleteGroup()

	End Sub

	''' <summary>
	''' blnDoubleClicked tells the pending tmrDoubleClick tick to skip its load. DoEvents lets
	''' queued UI messages run first. Details and buttons are then loaded synchronously, so
	''' btnGroupSelect.Enabled and btnGroupOpen.Enabled reflect this row before they are tested.
	''' </summary>
	Private Sub gvData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvData.DoubleClick

		Try

			blnDoubleClicked = True : Application.DoEvents() : Call SetGroupItems() : Call SetButtons()

			Dim dr As DataRow = gvData.GetFocusedDataRow

			' Acts only on a single data row: at most one selection, a focused DataRow, and a
			' first selected row that is not a grouping row.
			If gvData.SelectedRowsCount <= 1 AndAlso dr IsNot Nothing AndAlso gvData.IsGroupRow(gvData.GetSelectedRows()(0)) = False Then

				If Me.Modal Then

					If btnGroupSelect.Enabled Then

						Call SelectGroup()

					Else

						' Raised as an TELLERAException and caught below, so a bad-status group can
						' never be returned from a modal picker by double-click.
						Throw New Exception("The status for this " & Variables.TELLERASettings.GroupTitleSingular & " is '" & Variables.TELLERASettings.GroupBadStatusTitle & "'. " & Variables.TELLERASettings.GroupTitleSingular & " cannot be selected.", Variables.TELLERAException)

					End If

				ElseIf btnGroupOpen.Enabled Then

					Call OpenGroup()

				End If

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	''' <summary>
	''' Although named for a double-click, this runs on btnGroupItemEdit.Click, so sender is that
	''' button. Exactly one detail row must be selected. The action then depends on the active tab,
	''' and the Finally block always restores the cursor.
	''' </summary>
	Private Sub dgvGroupItems_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupItemEdit.Click

		Try

			Me.Cursor = Cursors.WaitCursor

			If dgvGroupItems.SelectedRows.Count = 1 Then

				If tabGroups.SelectedTab Is tabProperties Then

					If btnGroupOpen.Visible AndAlso btnGroupOpen.Enabled Then

						Call OpenGroup()

					End If

				ElseIf tabGroups.SelectedTab Is tabContacts Then

					' On the Contacts tab of a modal picker, an activation that does not come from
					' the edit button selects the group together with the contact. The edit button
					' edits the contact.
					If Me.Modal And Not sender Is btnGroupItemEdit Then

						blnContactSelected = True : Call SelectGroup()

					ElseIf btnGroupItemEdit.Visible AndAlso btnGroupItemEdit.Enabled Then

						Call EditContact()

					End If

				ElseIf btnGroupItemEdit.Visible AndAlso btnGroupItemEdit.Enabled Then

					If tabGroups.SelectedTab Is tabReminders Then

						Call EditReminder()

					ElseIf tabGroups.SelectedTab Is tabComments Then

						Call EditComment()

					ElseIf tabGroups.SelectedTab Is tabAttachments Then

						Call EditAttachment()

					ElseIf tabGroups.SelectedTab Is tabUserDefinedFields Then

						Call EditUDF()

					ElseIf tabGroups.SelectedTab Is tabReservations Then

						Call OpenReservation()

					End If

				End If

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		Finally

			Me.Cursor = Cursors.Default

		End Try

	End Sub

	''' <summary>
	''' Button state is refreshed first. With no focused group row the detail pane is cleared.
	''' Otherwise the contact ID is taken from the "ID" cell when exactly one contact is selected.
	''' </summary>
	Private Sub dgvGroupItems_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvGroupItems.SelectionChanged

		Try

			Call SetButtons()

			If gvData.GetFocusedDataRow Is Nothing Then

				Call ResetGroupItems()

			Else

				If tabGroups.SelectedTab Is tabContacts AndAlso dgvGroupItems.SelectedRows.Count = 1 Then

					intContactID = CInt(dgvGroupItems.RowSelected.Cells("ID").Value)

				End If

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub btnGroupItemNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupItemNew.Click

		Call NewGroupItem()

	End Sub

	Private Sub btnGroupItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupItemDelete.Click

		Try

			' On the Reservations tab the delete button reassigns reservations instead of deleting
			' an item.
			If tabGroups.SelectedTab Is tabReservations Then

				Call ReassignReservations()

			Else

				Call DeleteGroupItem()

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuNewReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewReservation.Click

		Call NewReservation()

	End Sub

	''' <summary>
	''' intGroupsHeight follows the top panel. The user's stored position is skipped while
	''' blnSplitterHAutoSize is True and the flag is then cleared, so only the first move after
	''' splGroups_DoubleClick leaves the stored 0 in place.
	''' </summary>
	Private Sub splGroups_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splGroups.SplitterMoved

		Try

			intGroupsHeight = pnlGroups.Height

			If blnSplitterHAutoSize = False Then

				Variables.TELLERAUser.GroupBrowseSplitterHPosition = splGroups.SplitPosition

			End If

			blnSplitterHAutoSize = False

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub splGroups_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles splGroups.DoubleClick

		Try

			' Stores 0 as the user's position and snaps the splitter to MinSize; the flag keeps
			' the resulting move from overwriting that 0.
			blnSplitterHAutoSize = True : Variables.TELLERAUser.GroupBrowseSplitterHPosition = 0 : splGroups.SplitPosition = splGroups.MinSize

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub frmGroupBrowse_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

		Try

			' When the items panel is shorter than MinExtra, the split moves to pnlGroup.Height
			' minus pnlGroupItems.Height. For example, with pnlGroup at 600 and pnlGroupItems at
			' 80 while MinExtra is 100, SplitPosition becomes 520.
			intGroupsHeight = pnlGroups.Height : If splGroups.MinExtra > pnlGroupItems.Height Then splGroups.SplitPosition = pnlGroup.Height - pnlGroupItems.Height

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuSetDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetDefault.Click

		Call SetDefaultContact()

	End Sub

	Private Sub btnViewAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewAttachment.Click

		Call ViewAttachment()

	End Sub

	Private Sub btnGroupPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupPrint.Click

		Try

			' The per-group reports are offered only when exactly one grid row is selected. With
			' none or several selected they are hidden, and only the list-level print items remain
			' in ctxPrint.
			If gvData.SelectedRowsCount = 1 Then

				mnuPrintTransactionReport.Visible = True : mnuPrintStatements.Visible = True : mnuVoidedTransactionReport.Visible = True : mnuGeneralLedgerDistribution.Visible = True : mnuAgeingReport.Visible = True
				' Each report uses the same gate: an administrator user, SecurityAccess(-152) or a
				' valid department. The user also needs the report's own SecurityAccess code.
				mnuPrintTransactionReport.Enabled = (Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator OrElse Variables.TELLERAUser.SecurityAccess(-152) OrElse Variables.TELLERAUser.DepartmentIsValid) AndAlso Variables.TELLERAUser.SecurityAccess(-53)
				mnuPrintStatements.Enabled = (Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator OrElse Variables.TELLERAUser.SecurityAccess(-152) OrElse Variables.TELLERAUser.DepartmentIsValid) AndAlso Variables.TELLERAUser.SecurityAccess(-95)
				mnuVoidedTransactionReport.Enabled = (Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator OrElse Variables.TELLERAUser.SecurityAccess(-152) OrElse Variables.TELLERAUser.DepartmentIsValid) AndAlso Variables.TELLERAUser.SecurityAccess(-82)
				mnuGeneralLedgerDistribution.Enabled = (Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator OrElse Variables.TELLERAUser.SecurityAccess(-152) OrElse Variables.TELLERAUser.DepartmentIsValid) AndAlso Variables.TELLERAUser.SecurityAccess(-75)
				mnuAgeingReport.Enabled = (Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator OrElse Variables.TELLERAUser.SecurityAccess(-152) OrElse Variables.TELLERAUser.DepartmentIsValid) AndAlso Variables.TELLERAUser.SecurityAccess(-52)

			Else

				mnuPrintTransactionReport.Visible = False
				mnuPrintStatements.Visible = False
				mnuVoidedTransactionReport.Visible = False
				mnuGeneralLedgerDistribution.Visible = False
				mnuAgeingReport.Visible = False

			End If

			' The menu opens below the button, in pnlGroupControl coordinates, at (Left, Top +
			' Height).
			ctxPrint.Show(pnlGroupControl, New Drawing.Point((CType((btnGroupPrint.Left), Integer)), (CType((btnGroupPrint.Top + btnGroupPrint.Height), Integer))))

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try


	End Sub

	Private Sub mnuPrintStatements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintStatements.Click

		Try

			' Each report handler rejects an empty selection. It then asks the MDI parent, which
			' must cast to BaseForm, to print for the stored intGroupID and strGroupName rather
			' than reading the selected row.
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			CType(MdiParent, Common.BaseObjects.BaseForm).PrintGroupReport(Common.BaseObjects.BaseForm.GroupReports.eStatements, intGroupID, strGroupName)

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuPrintTransactionReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintTransactionReport.Click

		Try

			' Same steps as statements, for the transactions report.
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			CType(MdiParent, Common.BaseObjects.BaseForm).PrintGroupReport(Common.BaseObjects.BaseForm.GroupReports.eTransactions, intGroupID, strGroupName)

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuVoidedTransactionReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVoidedTransactionReport.Click

		Try

			' Same steps, for the voided transactions report.
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			CType(MdiParent, Common.BaseObjects.BaseForm).PrintGroupReport(Common.BaseObjects.BaseForm.GroupReports.eVoided, intGroupID, strGroupName)

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuAgeingReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAgeingReport.Click

		Try

			' Same steps, for the ageing report.
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			CType(MdiParent, Common.BaseObjects.BaseForm).PrintGroupReport(Common.BaseObjects.BaseForm.GroupReports.eAgeing, intGroupID, strGroupName)

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuGeneralLedgerDistribution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGeneralLedgerDistribution.Click

		Try

			' Same steps, for the general ledger distribution report.
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			CType(MdiParent, Common.BaseObjects.BaseForm).PrintGroupReport(Common.BaseObjects.BaseForm.GroupReports.eGeneralLedgerDistribution, intGroupID, strGroupName)

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintList.Click

		Call PrintGroupList()

	End Sub

	Private Sub mnuPrintContactSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintContactSummary.Click

		Call PrintGroupsContactSummary()

	End Sub

	Private Sub mnuPrintStatusExceptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintStatusExceptions.Click

		Call PrintGroupsStatusExceptions()

	End Sub

	Private Sub mnuPrintImportFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintImportFormat.Click

		Call PrintImportFormat()

	End Sub

	Private Sub tmrDoubleClick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDoubleClick.Tick

		Try

			' One-shot: the timer is stopped on its first tick. If gvData_DoubleClick already
			' loaded the details, only the flag is reset, so the load does not happen twice.
			tmrDoubleClick.Enabled = False

			If blnDoubleClicked Then

				blnDoubleClicked = False

			Else

				Call SetGroupItems() : Call SetButtons()

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

		Call ExportGroupList()

	End Sub

	Private Sub frmGroupBrowse_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

		Try

			' Runs on every close and stores the current SplitPosition whatever the value of
			' blnSplitterHAutoSize.
			Variables.TELLERAUser.GroupBrowseSplitterHPosition = splGroups.SplitPosition

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try


	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, btnFilterClose.Click

		' Shared by the main close button and the filter tab's close button.
		Call Me.Close()

	End Sub

	Private Sub dgvGroupItems_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvGroupItems.KeyUp

		Try

			' Keyboard shortcuts follow the buttons' Visible and Enabled state, so the Delete and
			' Insert keys need the same permissions as the buttons.
			If e.KeyCode = Keys.Delete AndAlso btnGroupItemDelete.Visible AndAlso btnGroupItemDelete.Enabled AndAlso dgvGroupItems.RowSelected IsNot Nothing Then

				Call DeleteGroupItem()

			End If

			If e.KeyCode = Keys.Insert AndAlso btnGroupItemNew.Visible AndAlso btnGroupItemNew.Enabled Then

				Call NewGroupItem()

			End If

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub mnuWebUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebUser.Click

		Try

			Me.Cursor = Cursors.WaitCursor

			Dim eventID As Integer = intGroupID
			Dim eventName As String = strGroupName
			Dim frmWebUserEdit As Configuration.frmWebUserEdit
			Dim eventAssociation As New Configuration.WebUser(eventID, eventName)

			Dim errors As New Common.Globals.ErrorList
			Dim rowGroup As DataRow = gvData.GetFocusedDataRow

			' Looks for an existing sWebUser row with this email address, passing WebUserID 0 as
			' the row to exclude.
			Call Common.Globals.Functions.CheckForDuplicates("sWebUser", "EmailAddress", CType(Common.Globals.Functions.Nz(rowGroup("Email Address"), String.Empty), String), "WebUserID", CStr(0), errors, String.Empty, False, CType(0, Common.Globals.ErrorList.Type))

			' The stop applies only when a duplicate is found and the email is non-empty, so a
			' group without an email address still goes on to the edit dialog.
			If errors.ErrorsExist AndAlso CType(Common.Globals.Functions.Nz(rowGroup("Email Address"), String.Empty), String) <> String.Empty Then

				MessageBox.Show("Everyday User already exists.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

				Exit Sub

			End If

			' Nz turns a null cell into an empty string. "Phone 1" becomes Phone and "Phone 2"
			' becomes Fax; the user name comes from the column titled with GroupTitleSingular.
			eventAssociation.EmailAddress = CType(Common.Globals.Functions.Nz(rowGroup("Email Address"), String.Empty), String)
			eventAssociation.UserName = CType(rowGroup(Common.Globals.Variables.TELLERASettings.GroupTitleSingular), String)
			eventAssociation.ExternalReference = CType(Common.Globals.Functions.Nz(rowGroup(Common.Globals.Variables.TELLERASettings.ExternalReferenceTitle), String.Empty), String)
			eventAssociation.Phone = CType(Common.Globals.Functions.Nz(rowGroup("Phone 1"), String.Empty), String)
			eventAssociation.Fax = CType(Common.Globals.Functions.Nz(rowGroup("Phone 2"), String.Empty), String)

			frmWebUserEdit = New Configuration.frmWebUserEdit(eventAssociation)

			If frmWebUserEdit.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

				MessageBox.Show("Everyday User created successfully.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

			End If

			' The dialog is disposed explicitly because ShowDialog forms are not disposed on
			' close.
			Call frmWebUserEdit.Dispose()

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		Finally

			Me.Cursor = Cursors.Default

		End Try

	End Sub

	Private Sub btnGroupTools_Click(sender As System.Object, e As System.EventArgs) Handles btnGroupTools.Click

		' Drops the tools menu under the button. For example, a button at Left 10, Top 5 and
		' Height 23 gives a menu at (10, 28) in pnlGroupControl.
		ctxGroupMore.Show(pnlGroupControl, New Drawing.Point((CType((btnGroupTools.Left), Integer)), (CType((btnGroupTools.Top + btnGroupTools.Height), Integer))))

	End Sub

	Private Sub btnContactMore_Click(sender As System.Object, e As System.EventArgs) Handles btnContactMore.Click

		' Same placement rule, relative to pnlGroupItemsControl.
		ctxContactMore.Show(pnlGroupItemsControl, New Drawing.Point((CType((btnContactMore.Left), Integer)), (CType((btnContactMore.Top + btnContactMore.Height), Integer))))

	End Sub

	Private Sub mnuContactEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContactEmail.Click

		Try

			' Both a selected contact row and a non-empty "Email Address" cell are required before
			' the MDI parent opens the email.
			If dgvGroupItems.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			If dgvGroupItems.RowSelected.Cells("Email Address").Value = String.Empty Then Throw New Exception("Contact does not have an email address.", Variables.TELLERAException)

			CType(MdiParent, Common.BaseObjects.BaseForm).OpenEmail(CStr(dgvGroupItems.RowSelected.Cells("Email Address").Value))

		Catch ex As Exception

			Call Functions.ErrorHandler(ex)

		End Try


	End Sub

#End Region

End Class
