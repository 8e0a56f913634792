' Keeps the navigator form's header buttons, menus and tree display settings in step with the
' current selection and the user's rights and preferences. SetHeaderButtons reads the selected
' tree node (treSelectedNode), the active tab and the selected grid rows, and combines them with
' security rights and date locks to enable, relabel or hide buttons. SetNewMenu copies a chosen
' drop-down New menu into the shared ctxNew context menu. Its Comment entries follow
' btnCommentNew.Enabled, so SetHeaderButtons should run first. SetOptions copies user preferences
' into shared NavigatorNode settings and wizard menu visibility, then refills the tree only after
' all of them are set.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.HelperFunctions
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.LocalData.NewHelperFunctions
Imports TELLERA.Configuration
Imports TELLERA.QueryRequestDtos
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports TELLERA.Common.Settings
Imports TELLERA.Client.Core
Imports MenuItem = System.Windows.Forms.MenuItem


Partial Public Class frmNavigator
	Inherits TELLERA.Common.BaseObjects.GenericForm

	''' <summary>
	''' Builds one permission flag, mSetNew, from the type of the selected node and uses it as the
	''' base for each add/edit/delete button. The Reminders tab is handled on its own; every other
	''' tab shares the comment, attachment, drawing, transaction and UDF logic.
	''' </summary>
	Private Sub SetHeaderButtons()
		' Stays False when the selected node is none of the three handled types, so every button
		' built from it is disabled.
		Dim mSetNew As Boolean

		Try

			' REMINDERS
			If (tabNavigator.SelectedTab Is tabReminders) Then
				' NEW
				btnReminderEdit.Text = "&Edit"

				' Reservations only need the two security rights; no deletion or date-lock check
				' applies.
				If TypeOf (treSelectedNode) Is ReservationNode Then

					mSetNew = Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEEReservation) AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.ReservationEditor)

				ElseIf TypeOf (treSelectedNode) Is BookingNode Then

					' A booking also needs an unlocked start date, room and status access, and
					' ParentCrossListBookingID = 0. For example, a booking whose
					' ParentCrossListBookingID is 57 gets False even with full rights.
					mSetNew = Not treSelectedNode.Deleted _
						  AndAlso Not DateIsLocked(CType(treSelectedNode, BookingNode).StartDate) _
							AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEEBooking) AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.ReservationEditor) _
								AndAlso CType(treSelectedNode, BookingNode).RoomAccess _
									AndAlso CType(treSelectedNode, BookingNode).StatusAccess _
										AndAlso CType(treSelectedNode, BookingNode).ParentCrossListBookingID = 0

				ElseIf TypeOf (treSelectedNode) Is ServiceOrderNode Then

					' The date lock comes from the parent booking's start date and only blocks
					' when CascadeBookingLock is on. With that setting off, service orders under a
					' locked booking stay editable. A parent that is not a BookingNode makes CType
					' throw, and ErrorHandler catches it.
					mSetNew = Not treSelectedNode.Deleted _
														AndAlso (Not DateIsLocked(CType(treSelectedNode.Parent, BookingNode).StartDate) OrElse Not Variables.TELLERASettings.CascadeBookingLock) _
															AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEEServiceOrder) AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.ReservationEditor) _
																AndAlso CType(treSelectedNode, ServiceOrderNode).CategoryAccess _
																	AndAlso CType(treSelectedNode.Parent, BookingNode).RoomAccess _
																		AndAlso CType(treSelectedNode.Parent, BookingNode).StatusAccess
				End If

				btnReminderNew.Enabled = mSetNew

				' With exactly one row selected, Edit follows mSetNew and Delete also requires the
				' row's Deleted value to be 0.
				If dgvReminders.SelectedRows.Count = 1 Then
					btnReminderEdit.Enabled = mSetNew
					btnReminderDelete.Enabled = mSetNew AndAlso (dgvReminders.RowSelected.Cells("Deleted").Value = 0)

					' Allow view for deleted rows.
					If dgvReminders.RowSelected.Cells("Deleted").Value <> 0 Then
						' A deleted row can always be opened through the relabelled button,
						' whatever mSetNew is.
						btnReminderEdit.Text = "&View"
						btnReminderEdit.Enabled = True
					End If
				Else
					' SelectedRows.Count <= 1 here means nothing is selected. For example, 0
					' selected of 5 rows leaves Edit enabled if mSetNew is True, while 3 selected
					' rows disable it.
					btnReminderEdit.Enabled = mSetNew AndAlso dgvReminders.SelectedRows.Count <= 1 AndAlso dgvReminders.Rows.Count > 0
					btnReminderDelete.Enabled = mSetNew AndAlso dgvReminders.Rows.Count > 0
				End If

			Else
				' COMMENT
				If TypeOf (treSelectedNode) Is ReservationNode Then
					' Unlike the reminder branch, comments on a reservation need only
					' IEEEReservation, not ReservationEditor.
					mSetNew = Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEEReservation)
				ElseIf TypeOf (treSelectedNode) Is BookingNode Then
					' This is the same booking test as for reminders, minus the ReservationEditor
					' right.
					mSetNew = Not treSelectedNode.Deleted AndAlso Not DateIsLocked(CType(treSelectedNode, BookingNode).StartDate) _
						AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEEBooking) AndAlso CType(treSelectedNode, BookingNode).RoomAccess _
							AndAlso CType(treSelectedNode, BookingNode).StatusAccess AndAlso CType(treSelectedNode, BookingNode).ParentCrossListBookingID = 0
				ElseIf TypeOf (treSelectedNode) Is ServiceOrderNode Then
					mSetNew = Not treSelectedNode.Deleted _
														AndAlso (Not DateIsLocked(CType(treSelectedNode.Parent, BookingNode).StartDate) OrElse Not Variables.TELLERASettings.CascadeBookingLock) _
															AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEEServiceOrder) AndAlso CType(treSelectedNode, ServiceOrderNode).CategoryAccess _
																AndAlso CType(treSelectedNode.Parent, BookingNode).RoomAccess AndAlso CType(treSelectedNode.Parent, BookingNode).StatusAccess
				End If

				btnCommentNew.Enabled = mSetNew

				' The label is reset before the row check so that a "&View" label from an earlier
				' deleted-row selection does not persist.
				btnCommentEdit.Text = "&Edit"
				If dgvComments.SelectedRows.Count = 1 Then
					btnCommentEdit.Enabled = mSetNew
					btnCommentDelete.Enabled = mSetNew AndAlso (dgvComments.RowSelected.Cells("Deleted").Value = 0)

					' Allow view for deleted rows.
					If dgvComments.RowSelected.Cells("Deleted").Value <> 0 Then
						btnCommentEdit.Text = "&View"
						btnCommentEdit.Enabled = True
					End If
				Else
					btnCommentEdit.Enabled = mSetNew AndAlso dgvComments.SelectedRows.Count <= 1 AndAlso dgvComments.Rows.Count > 0
					btnCommentDelete.Enabled = mSetNew AndAlso dgvComments.Rows.Count > 0
				End If

				' ATTACHMENT
				btnAttachmentNew.Enabled = mSetNew

				btnAttachmentEdit.Enabled = mSetNew AndAlso dgvAttachments.SelectedRows.Count <= 1 AndAlso dgvAttachments.Rows.Count > 0

				' Deleting attachments needs the extra DeleteAttachments right on top of
				' mSetNew.
				btnAttachmentDelete.Enabled = mSetNew AndAlso dgvAttachments.Rows.Count > 0 AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.[DeleteAttachments])

				' Viewing attachments is not tied to mSetNew; it only needs rows to exist and at
				' most one to be selected.
				btnAttachmentView.Enabled = dgvAttachments.SelectedRows.Count <= 1 AndAlso dgvAttachments.Rows.Count > 0

				' DRAWING
				btnDrawingNew.Enabled = mSetNew

				btnDrawingEdit.Enabled = mSetNew AndAlso dgvDrawings.SelectedRows.Count <= 1 AndAlso dgvDrawings.Rows.Count > 0

				' Open uses exactly the same condition as Edit.
				btnDrawingOpen.Enabled = mSetNew AndAlso dgvDrawings.SelectedRows.Count <= 1 AndAlso dgvDrawings.Rows.Count > 0

				btnDrawingDetach.Enabled = mSetNew AndAlso dgvDrawings.Rows.Count > 0

				' The user must be Super, hold LanguageTranslater, or have a valid department, and
				' must also hold the payment right. The invoice menu below repeats this with the
				' invoice right.
				mnuNewPayment.Enabled = (Variables.TELLERAUser.Type = UserType.Super _
					  OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.LanguageTranslater) _
						OrElse Variables.TELLERAUser.DepartmentIsValid) _
					 AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEETransactionPayment)

				mnuNewInvoice.Enabled = (Variables.TELLERAUser.Type = UserType.Super _
					OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.LanguageTranslater) _
					  OrElse Variables.TELLERAUser.DepartmentIsValid) _
					AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEETransactionInvoice)

				' The New Transaction button is enabled when either of its menu items is.
				btnNewTransaction.Enabled = mnuNewPayment.Enabled OrElse mnuNewInvoice.Enabled

				' RowSelected IsNot Nothing is tested first so that AndAlso short-circuits before
				' any cell is read. The row must not be an invoice, and the user must be Super, in
				' the row's department, or hold LanguageTranslater.
				btnEditTransaction.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEETransactionPayment) _
					AndAlso (dgvTransactions.RowSelected IsNot Nothing AndAlso CInt(dgvTransactions.RowSelected.Cells("TransactionType").Value) <> TransactionType.INVOICE _
						AndAlso (Variables.TELLERAUser.Type = UserType.Super OrElse Variables.TELLERAUser.DepartmentID = dgvTransactions.RowSelected.Cells("DepartmentID").Value _
							OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.LanguageTranslater)))

				btnReprintInvoice.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ReprintAnInvoice]) AndAlso dgvTransactions.RowSelected IsNot Nothing

				' Voiding needs one selected, non-transfer row with an empty Void cell, the
				' department rule, and an unlocked transaction date based on the row's
				' TransactionLockDays. Non-invoices need the payment right; invoices need
				' VoidAnInvoice and HasPayments = 0. For example, an invoice with HasPayments 1
				' fails both alternatives and stays disabled.
				btnVoidInvoice.Enabled = dgvTransactions.RowSelected IsNot Nothing _
					AndAlso dgvTransactions.SelectedRows.Count = 1 _
					AndAlso CInt(dgvTransactions.RowSelected.Cells("TransactionType").Value) <> TransactionType.TRANSFER _
					AndAlso ((CInt(dgvTransactions.RowSelected.Cells("TransactionType").Value) <> TransactionType.INVOICE AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.IEEETransactionPayment)) _
						   OrElse (Variables.TELLERAUser.SecurityAccess(SecurityProcess.[VoidAnInvoice]) AndAlso dgvTransactions.RowSelected.Cells("HasPayments").Value = 0)) _
					AndAlso dgvTransactions.RowSelected.Cells("Void").Value = String.Empty _
					AndAlso (Variables.TELLERAUser.Type = UserType.Super OrElse Variables.TELLERAUser.DepartmentID = dgvTransactions.RowSelected.Cells("DepartmentID").Value _
					   OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.LanguageTranslater)) _
					AndAlso Not TransactionDateIsLocked(CDate(dgvTransactions.RowSelected.Cells("Date").Value), CInt(dgvTransactions.RowSelected.Cells("TransactionLockDays").Value))

				' The audit line is shown only on the Transactions tab when a single invoice row
				' is selected; any other state hides it.
				If tabNavigator.SelectedTab Is tabTransactions AndAlso dgvTransactions.SelectedRows.Count = 1 AndAlso CInt(dgvTransactions.RowSelected.Cells("TransactionType").Value) = TransactionType.INVOICE Then
					With dgvTransactions.RowSelected
						' Stored audit dates pass through ConvertAuditDate before being formatted
						' with the user's short date-time format.
						lblInvoiceAudit.Text = "Invoice Added By " & .Cells("AddedBy").Value & " on " & Format(ConvertAuditDate(CDate(.Cells("DateAdded").Value)), Variables.TELLERAUser.FormatDateTimeShort) & ", " & "Changed By " & .Cells("ChangedBy").Value & " on " & Format(ConvertAuditDate(CDate(.Cells("DateChanged").Value)), Variables.TELLERAUser.FormatDateTimeShort)
						lblInvoiceAudit.Visible = True
					End With
				Else
					lblInvoiceAudit.Visible = False
				End If

				' UDF
				btnUserDefinedFieldNew.Enabled = mSetNew
				' The label is reset for the same reason as the comment Edit button.
				btnUserDefinedFieldEdit.Text = "&Edit"

				If dgvUDFs.SelectedRows.Count = 1 Then
					btnUserDefinedFieldEdit.Enabled = mSetNew
					btnUserDefinedFieldDelete.Enabled = mSetNew AndAlso (dgvUDFs.RowSelected.Cells("Deleted").Value = 0)

					' Allow view for deleted rows.
					If dgvUDFs.RowSelected.Cells("Deleted").Value <> 0 Then
						btnUserDefinedFieldEdit.Text = "&View"
						btnUserDefinedFieldEdit.Enabled = True
					End If
				Else
					' Scans the selected rows and stops at the first deleted one. With no
					' selection the loop does nothing and HasDeleted stays False.
					Dim HasDeleted As Boolean
					For Each row As System.Windows.Forms.DataGridViewRow In dgvUDFs.SelectedRows
						If row.Cells("Deleted").Value <> 0 Then
							HasDeleted = True
							Exit For
						End If
					Next

					' With several rows selected, Count <= 1 already disables Edit, so HasDeleted
					' only changes the result when nothing is selected.
					btnUserDefinedFieldEdit.Enabled = mSetNew _
					  AndAlso Not HasDeleted _
						AndAlso dgvUDFs.SelectedRows.Count <= 1 _
						  AndAlso dgvUDFs.Rows.Count > 0
					' For example, three selected rows with one deleted disable Delete; with none
					' deleted, Delete follows mSetNew and the row count.
					btnUserDefinedFieldDelete.Enabled = mSetNew _
						AndAlso Not HasDeleted _
						  AndAlso dgvUDFs.Rows.Count > 0

				End If


			End If

			' This runs on every tab and hides Print only for service order detail nodes.
			btnPropertiesPrint.Visible = Not TypeOf (treSelectedNode) Is ServiceOrderDetailNode

		Catch ex As Exception
			' Any failure, such as a bad cast or a missing cell, is passed to ErrorHandler.
			' Buttons already set keep their new state and the rest keep their old one.
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Returns True when at least one copied item is both enabled and visible; otherwise the
	''' function's default value of False is returned.
	''' </summary>
	Private Function SetNewMenu(mnuMenu As MenuItem) As Boolean
		' This function will populate the context menu with the selected menu (btnNew.DropDownMenu)
		Dim mnuContextMenuItem As MenuItem
		' This is a reference comparison, so only the mnuBookingNew instance itself counts as the
		' booking menu.
		Dim blnIsBookingMenu As Boolean = (mnuMenu Is mnuBookingNew)
		' Clearing first stops items from piling up across repeated calls.
		ctxNew.MenuItems.Clear()
		' this loop will loop through all of the items in the dropdown new menu
		For Each mnuContextMenuItem In mnuMenu.MenuItems
			' remove comments menu from the bookings new
			If blnIsBookingMenu Then
				' This changes Visible on the source menu item itself, before it is cloned, so the
				' drop-down and the context menu both reflect the current comment permission.
				If mnuContextMenuItem.Text = "Comment" OrElse mnuContextMenuItem.Text = "-" Then
					mnuContextMenuItem.Visible = btnCommentNew.Enabled
				End If
			End If

			' then this line will copy the "child" of the original dropdown new menu items to the context menu (CloneMenu will do a deep copy of this menu item)
			ctxNew.MenuItems.Add(mnuContextMenuItem.CloneMenu)
			' The check reads the source item after any visibility change made above.
			If mnuContextMenuItem.Enabled AndAlso mnuContextMenuItem.Visible Then SetNewMenu = True
		Next mnuContextMenuItem

	End Function

	''' <summary>
	''' Defaults to a refresh, so the tree is refilled with the new settings.
	''' </summary>
	Private Sub SetOptions()
		SetOptions(True)
	End Sub

	''' <summary>
	''' With blnRefresh False, only the shared settings and menus are updated and the tree is left
	''' as it is.
	''' </summary>
	Private Sub SetOptions(ByVal blnRefresh As Boolean)

		Try
			' always reset the static options so that when a new node is created, the appropriate options will be applied to new node
			If blnRefresh Then
				' Indexing Nodes(0) requires the tree to hold at least one node; otherwise the
				' exception goes to ErrorHandler and none of the settings below are applied.
				Dim resNode As NavigatorNode = DirectCast(treNavigator.Nodes(0), NavigatorNode)
			Else
				Dim newNode As New NavigatorNode()
			End If

			' set viewcancelled, viewold and viewdeleted and viewold behavior (this applies only to user's searching within ieee bookings and in this form's treview control
			NavigatorNode.ShowCancelled = Variables.TELLERAUser.NavigatorShowCanceled
			NavigatorNode.ShowDeleted = Variables.TELLERAUser.NavigatorShowDeleted
			NavigatorNode.ShowOld = Variables.TELLERAUser.NavigatorShowOld

			' These shared settings decide which child nodes appear under bookings. The groups
			' below do the same for reservations and service orders.
			NavigatorNode.ShowBookingAttachments = Variables.TELLERAUser.NavigatorShowBookingAttachments
			NavigatorNode.ShowBookingDrawings = Variables.TELLERAUser.NavigatorShowBookingDrawings
			NavigatorNode.ShowBookingUserDefinedFields = Variables.TELLERAUser.NavigatorShowBookingUDFs
			NavigatorNode.ShowBookingComments = Variables.TELLERAUser.NavigatorShowBookingComments
			NavigatorNode.ShowBookingHistory = Variables.TELLERAUser.NavigatorShowBookingHistory
			NavigatorNode.ShowBookingReminders = Variables.TELLERAUser.NavigatorShowBookingReminders

			NavigatorNode.ShowReservationAttachments = Variables.TELLERAUser.NavigatorShowReservationAttachments
			NavigatorNode.ShowReservationComments = Variables.TELLERAUser.NavigatorShowReservationComments
			NavigatorNode.ShowReservationHistory = Variables.TELLERAUser.NavigatorShowReservationHistory
			NavigatorNode.ShowReservationEmails = Variables.TELLERAUser.NavigatorShowReservationEmails
			NavigatorNode.ShowReservationReminders = Variables.TELLERAUser.NavigatorShowReservationReminders
			NavigatorNode.ShowReservationUserDefinedFields = Variables.TELLERAUser.NavigatorShowReservationUDFs
			NavigatorNode.ShowReservationTransactions = Variables.TELLERAUser.NavigatorShowReservationTransactions

			NavigatorNode.ShowServiceOrderUserDefinedFields = Variables.TELLERAUser.NavigatorShowServiceOrderUDFs
			NavigatorNode.ShowServiceOrderComments = Variables.TELLERAUser.NavigatorShowServiceOrderComments
			NavigatorNode.ShowServiceOrderHistory = Variables.TELLERAUser.NavigatorShowServiceOrderHistory
			NavigatorNode.ShowServiceOrderReminders = Variables.TELLERAUser.NavigatorShowServiceOrderReminders
			NavigatorNode.ShowServiceOrderDetailHistory = Variables.TELLERAUser.NavigatorShowServiceOrderDetailHistory

			' One setting swaps between the single grouped Wizards menu and the individual wizard
			' items. The two branches mirror each other, so a new wizard item has to be added to
			' both.
			If Variables.TELLERAUser.NavigatorShowWizardsInMenu Then
				mnuToolsWizards.Visible = False
				mnuChangeBookingDateTimeWizard.Visible = True
				mnuChangeBookingStatusWizard.Visible = True
				mnuChangeBookingMiscellaneousWizard.Visible = True
				mnuMoveBookingsWizard.Visible = True
				mnuChangeRoomWizard.Visible = True
				mnuCopyReservation.Visible = True
				mnuCopyBookingsWizard.Visible = True
				mnuToolsSplitter1.Visible = True
				mnuCopyBookingDetailsWizard.Visible = True
				mnuAddBookingDetailsWizard.Visible = True
				mnuAddItemWizard.Visible = True
				mnuDeleteBookingDetails.Visible = True
				mnuDeleteItemWizard.Visible = True
			Else
				mnuToolsWizards.Visible = True
				mnuChangeBookingDateTimeWizard.Visible = False
				mnuChangeBookingStatusWizard.Visible = False
				mnuChangeBookingMiscellaneousWizard.Visible = False
				mnuMoveBookingsWizard.Visible = False
				mnuChangeRoomWizard.Visible = False
				mnuCopyReservation.Visible = False
				mnuCopyBookingsWizard.Visible = False
				mnuToolsSplitter1.Visible = False
				mnuCopyBookingDetailsWizard.Visible = False
				mnuAddBookingDetailsWizard.Visible = False
				mnuAddItemWizard.Visible = False
				mnuDeleteBookingDetails.Visible = False
				mnuDeleteItemWizard.Visible = False
			End If

			' FillTree runs last so the rebuilt tree uses the settings assigned above.
			If blnRefresh Then
				Me.FillTree()
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' The one-argument overload passes False as the second argument.
	''' </summary>
	Private Sub SetTabs(treNode As NavigatorNode)
		SetTabs(treNode, False)
	End Sub

End Class
