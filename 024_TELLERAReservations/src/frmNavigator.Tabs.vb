' Builds the navigator's tab strip for the selected tree node, fills the selected tab on demand,
' and runs the actions started from the tabs: the rate plan wizard, opening an attachment or
' drawing, showing one history row, and previewing a quick confirmation. SetTabs compares the form
' fields treSelectedNode and trePreviousNode to decide whether the current tabs can stay. If they
' can't, it clears tabNavigator and adds pages according to the node type, the user's
' hide-empty-tabs preference, licence keys and allocation settings. TabChanged then loads only the
' page that is selected, always against treSelectedNode. Every method reports exceptions through
' ErrorHandler instead of letting them escape.
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports TELLERA.Reports
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Common.Forms
Imports DataDynamics.ActiveReports
Imports TELLERA.Outlook
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.Client.Core
Imports DataDynamics.ActiveReports.Document

Partial Public Class frmNavigator
	Inherits GenericForm
    ''' <summary>
    ''' Used by PrintQuickConfirmation, which adds MinutesPerDay - 1 = 1439 minutes to the last
    ''' booking, so a LastBooking of 00:00 becomes 23:59 of the same day.
    ''' </summary>
    Private Const MinutesPerDay As Integer = 1440

#Region " Windows Form Designer generated code "

#End Region

#Region " Private Methods "
	''' <summary>
	''' treNode picks which pages are built, while the keep-or-rebuild test reads the
	''' treSelectedNode and trePreviousNode fields. blnReset = True means the existing tabs are
	''' kept, and False means they are rebuilt. Tabs are kept only when nothing forces a refresh,
	''' the hide-empty preference is off (page sets then don't depend on counts), and a previous
	''' node exists of the same runtime type. For ServiceOrderDetailNode, both nodes must also
	''' either have selections or have none. Example: moving between two BookingNodes with the
	''' preference off keeps the tabs.
	''' </summary>
	Private Sub SetTabs(ByVal treNode As NavigatorNode, ByVal blnForceRefresh As Boolean)
		Try
			' blnReset short-circuits the test to see if the tabs can avoid resetting.
			Dim blnReset As Boolean = Not blnForceRefresh AndAlso
				Not blnForceTabReset AndAlso
				Not TELLERAUser.NavigatorHideEmptyTabs AndAlso
				Not (trePreviousNode Is Nothing) AndAlso
				treSelectedNode.GetType.ToString() = trePreviousNode.GetType.ToString() AndAlso
				(Not TypeOf treSelectedNode Is ServiceOrderDetailNode OrElse
				(TypeOf trePreviousNode Is ServiceOrderDetailNode AndAlso
				 ((CType(trePreviousNode, ServiceOrderDetailNode).GetSelections().Count = 0 AndAlso
				   CType(treSelectedNode, ServiceOrderDetailNode).GetSelections().Count = 0) OrElse
				  (CType(trePreviousNode, ServiceOrderDetailNode).GetSelections().Count > 0 AndAlso
				   CType(treSelectedNode, ServiceOrderDetailNode).GetSelections().Count > 0))))

			' Set on every call, whether or not the tabs end up rebuilt.
			If TypeOf treSelectedNode Is ServiceOrderDetailNode Then
				CType(treSelectedNode, ServiceOrderDetailNode).Refresh = True
			End If

			' reset this in case it was set elsewhere
			blnForceTabReset = False

			' special case to preserve the selertions tab for pay per use items ('checkin') when the user clicks on the item's parent
			If blnReset = True AndAlso TypeOf treSelectedNode Is ServiceOrderNode Then
				' blnReset can only be True here if the previous node has the same type name, so
				' this cast of trePreviousNode is valid. The tabs are kept only when both nodes
				' are CheckIn/CheckOut items.
				If CType(trePreviousNode, ServiceOrderNode).CategoryType = CategoryType.CheckInItem OrElse CType(trePreviousNode, ServiceOrderNode).CategoryType = CategoryType.CheckOutItem Then
					If CType(treSelectedNode, ServiceOrderNode).CategoryType = CategoryType.CheckInItem OrElse CType(treSelectedNode, ServiceOrderNode).CategoryType = CategoryType.CheckOutItem Then
						' indicate that the user clicked back on the parent node to a 'check in' item
						blnReset = True
					Else
						' if the user displays a service order from a non-checkin group don't check the selections tab (even if they were displaying the selections tab before)
						blnReset = False
					End If
				Else
					' Coming from a non-checkin service order always forces a rebuild.
					blnReset = False
				End If
			End If

			' Rebuild path. The order of the Add calls below is the order the pages appear.
			If blnReset = False Then

				' hide the tab control to avoid flicker
				tabNavigator.Visible = False

				' clear out the tabs
				tabNavigator.TabPages.Clear()

				' make sure the selected node is the main product node (reservation, booking or service order) and not a property node
				If TypeOf treNode Is ReminderNode OrElse
					TypeOf treNode Is CommentNode OrElse
					TypeOf treNode Is AttachmentNode OrElse
					TypeOf treNode Is UserDefinedFieldNode OrElse
					TypeOf treNode Is HistoryNode OrElse
					TypeOf treNode Is TransactionNode OrElse
					TypeOf treNode Is DrawingNode OrElse
					TypeOf treNode Is EmailNode Then

					' Only one level is climbed, so the property node's parent must itself be the
					' product node that owns the tabs.
					treNode = CType(treNode.Parent, NavigatorNode)

				End If

				' Reservations are the only node type that can get Course Info, Transactions,
				' Email and Web Request pages.
				If TypeOf treNode Is ReservationNode Then

					' Depending on whether the "show empty tabs" flag is set the tabs are either added individually or in groups while
					' omitting empty tabs.
					If Not TELLERAUser.NavigatorHideEmptyTabs Then

						' Add all tabs, even if they are empty

						If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERAMeeting) Then

							' With the meeting licence, Course Info sits directly after Summary
							' and only when the node asks for it.
							tabNavigator.TabPages.Add(tabSummary)
							If CType(treNode, ReservationNode).ShowCourseInfo Then
								tabNavigator.TabPages.Add(tabCourseInfo)
							End If
							tabNavigator.TabPages.Add(tabProperties)
							If Variables.TELLERASettings.UseBillingReferenceAllocation Then
								tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
							End If
							If Variables.TELLERASettings.UsePONumberAllocation Then
								tabNavigator.TabPages.Add(tabPONumberAllocation)
							End If
							tabNavigator.TabPages.Add(tabReminders)
							tabNavigator.TabPages.Add(tabComments)
							tabNavigator.TabPages.Add(tabAttachments)
							tabNavigator.TabPages.Add(tabUserDefinedFields)
							tabNavigator.TabPages.Add(tabTransactions)
							tabNavigator.TabPages.Add(tabHistory)
							tabNavigator.TabPages.Add(tabEmail)
						Else
							' Same sequence as the licensed branch, but without Course Info.
							tabNavigator.TabPages.Add(tabSummary)
							tabNavigator.TabPages.Add(tabProperties)

							If Variables.TELLERASettings.UseBillingReferenceAllocation Then
								tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
							End If

							If Variables.TELLERASettings.UsePONumberAllocation Then
								tabNavigator.TabPages.Add(tabPONumberAllocation)
							End If
							tabNavigator.TabPages.Add(tabReminders)
							tabNavigator.TabPages.Add(tabComments)
							tabNavigator.TabPages.Add(tabAttachments)
							tabNavigator.TabPages.Add(tabUserDefinedFields)
							tabNavigator.TabPages.Add(tabTransactions)
							tabNavigator.TabPages.Add(tabHistory)
							tabNavigator.TabPages.Add(tabEmail)
						End If


					Else
						' Only add tabs if they have data in them.  Server will decide what goes into a node. (i.e. added UDF datetime fields in ServiceOrderDetailCriteriaViews)
						If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERAMeeting) AndAlso
							CType(treNode, ReservationNode).ShowCourseInfo Then

							' In hide-empty mode Summary and Properties are always present, and
							' Course Info still needs both the licence and ShowCourseInfo.
							tabNavigator.TabPages.AddRange(
								New TabPage() {tabSummary, tabCourseInfo, tabProperties})

						Else
							' The allocation pages below depend only on settings, not on counts,
							' so they appear even when empty.
							tabNavigator.TabPages.AddRange(New TabPage() {tabSummary, tabProperties})
						End If

						If Variables.TELLERASettings.UseBillingReferenceAllocation Then
							tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
						End If

						If Variables.TELLERASettings.UsePONumberAllocation Then
							tabNavigator.TabPages.Add(tabPONumberAllocation)
						End If

						' Each count-driven page is added only for a non-zero count. History is a
						' Boolean flag instead of a count.
						If CType(treNode, ReservationNode).ReminderCount <> 0 Then
							tabNavigator.TabPages.Add(tabReminders)
						End If

						If CType(treNode, ReservationNode).CommentCount <> 0 Then
							tabNavigator.TabPages.Add(tabComments)
						End If

						If CType(treNode, ReservationNode).AttachmentCount <> 0 Then
							tabNavigator.TabPages.Add(tabAttachments)
						End If

						If CType(treNode, ReservationNode).UserDefinedFieldCount <> 0 Then
							tabNavigator.TabPages.Add(tabUserDefinedFields)
						End If

						If CType(treNode, ReservationNode).TransactionCount <> 0 Then
							tabNavigator.TabPages.Add(tabTransactions)
						End If

						If CType(treNode, ReservationNode).History Then
							tabNavigator.TabPages.Add(tabHistory)
						End If

						If CType(treNode, ReservationNode).EmailCount <> 0 Then
							tabNavigator.TabPages.Add(tabEmail)
						End If

					End If

					' Added in both modes, always as the last page, whenever the reservation came
					' from a web request.
					If CType(treNode, ReservationNode).WebRequestID <> 0 Then
						tabNavigator.TabPages.Add(tabWebRequestDetails)
					End If

				End If

				' Bookings get a Drawings page but no Transactions, Email or Course Info.
				If TypeOf treNode Is BookingNode Then

					If Not TELLERAUser.NavigatorHideEmptyTabs Then
						tabNavigator.TabPages.Add(tabSummary)
						tabNavigator.TabPages.Add(tabProperties)

						If Variables.TELLERASettings.UseBillingReferenceAllocation Then
							tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
						End If

						If Variables.TELLERASettings.UsePONumberAllocation Then
							tabNavigator.TabPages.Add(tabPONumberAllocation)
						End If

						tabNavigator.TabPages.Add(tabReminders)
						tabNavigator.TabPages.Add(tabComments)
						tabNavigator.TabPages.Add(tabAttachments)
						tabNavigator.TabPages.Add(tabDrawings)
						tabNavigator.TabPages.Add(tabUserDefinedFields)
						tabNavigator.TabPages.Add(tabHistory)
					Else
						' A TabPage added through Controls is appended to TabPages in the same
						' way, so mixing the two collections still keeps the listed order.
						tabNavigator.Controls.AddRange(New TabPage() {tabSummary, tabProperties})

						If Variables.TELLERASettings.UseBillingReferenceAllocation Then
							tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
						End If

						If Variables.TELLERASettings.UsePONumberAllocation Then
							tabNavigator.TabPages.Add(tabPONumberAllocation)
						End If

						If CType(treNode, BookingNode).ReminderCount <> 0 Then
							tabNavigator.Controls.Add(tabReminders)
						End If

						If CType(treNode, BookingNode).CommentCount <> 0 Then
							tabNavigator.Controls.Add(tabComments)
						End If

						If CType(treNode, BookingNode).AttachmentCount <> 0 Then
							tabNavigator.Controls.Add(tabAttachments)
						End If

						If CType(treNode, BookingNode).DrawingCount <> 0 Then
							tabNavigator.Controls.Add(tabDrawings)
						End If

						If CType(treNode, BookingNode).UserDefinedFieldCount <> 0 Then
							tabNavigator.TabPages.Add(tabUserDefinedFields)
						End If

						If CType(treNode, BookingNode).History Then
							tabNavigator.Controls.Add(tabHistory)
						End If
					End If
				End If

				' Service orders split three ways: CheckIn/CheckOut items, Price items, and every
				' other category.
				If TypeOf treNode Is ServiceOrderNode Then

					' Service Order Nodes (currently only Pay Per Use) can have selections under them that need to be displayed
					If CType(treNode, ServiceOrderNode).CategoryType = CategoryType.CheckInItem OrElse
						CType(treNode, ServiceOrderNode).CategoryType = CategoryType.CheckOutItem Then

						If Not TELLERAUser.NavigatorHideEmptyTabs Then

							tabNavigator.TabPages.Add(tabSummary)
							tabNavigator.TabPages.Add(tabProperties)

							If Variables.TELLERASettings.UseBillingReferenceAllocation Then
								tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
							End If

							If Variables.TELLERASettings.UsePONumberAllocation Then
								tabNavigator.TabPages.Add(tabPONumberAllocation)
							End If

							tabNavigator.TabPages.Add(tabReminders)
							tabNavigator.TabPages.Add(tabComments)

							' Inside this branch the category is CheckIn or CheckOut, both listed
							' here, so the UDF page is added.
							Select Case CType(treNode, ServiceOrderNode).CategoryType
								Case CategoryType.CheckInItem, CategoryType.Price, CategoryType.CheckOutItem
									tabNavigator.TabPages.Add(tabUserDefinedFields)
							End Select

							tabNavigator.TabPages.Add(tabHistory)

						Else
							' Hide-empty variant: Reminders, Comments, UDFs and History each need
							' non-zero data. Attachments are never offered for service orders in
							' either mode.
							tabNavigator.Controls.AddRange(New TabPage() {tabSummary, tabProperties})

							If Variables.TELLERASettings.UseBillingReferenceAllocation Then
								tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
							End If

							If Variables.TELLERASettings.UsePONumberAllocation Then
								tabNavigator.TabPages.Add(tabPONumberAllocation)
							End If

							If CType(treNode, ServiceOrderNode).ReminderCount <> 0 Then
								tabNavigator.Controls.Add(tabReminders)
							End If

							If CType(treNode, ServiceOrderNode).CommentCount <> 0 Then
								tabNavigator.Controls.Add(tabComments)
							End If

							' The UDF page needs both a listed category and a non-zero UDF count.
							Select Case CType(treNode, ServiceOrderNode).CategoryType
								Case CategoryType.CheckInItem, CategoryType.Price, CategoryType.CheckOutItem
									If CType(treNode, ServiceOrderNode).UserDefinedFieldCount <> 0 Then
										tabNavigator.Controls.Add(tabUserDefinedFields)
									End If
							End Select

							If CType(treNode, ServiceOrderNode).History Then
								tabNavigator.Controls.Add(tabHistory)
							End If
						End If

					ElseIf CType(treNode, ServiceOrderNode).CategoryType = CategoryType.Price Then
						' Price items get no Reminders or Comments page, only UDFs and History
						' besides the base pages.
						If Not TELLERAUser.NavigatorHideEmptyTabs Then
							tabNavigator.Controls.Add(tabSummary)
							tabNavigator.Controls.Add(tabProperties)
							If Variables.TELLERASettings.UseBillingReferenceAllocation Then
								tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
							End If

							If Variables.TELLERASettings.UsePONumberAllocation Then
								tabNavigator.TabPages.Add(tabPONumberAllocation)
							End If

							tabNavigator.Controls.Add(tabUserDefinedFields)

							tabNavigator.TabPages.Add(tabHistory)
						Else
							' Same pages as above, with UDFs and History dropped when they have no
							' data.
							tabNavigator.Controls.Add(tabSummary)
							tabNavigator.Controls.Add(tabProperties)

							If Variables.TELLERASettings.UseBillingReferenceAllocation Then
								tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
							End If

							If Variables.TELLERASettings.UsePONumberAllocation Then
								tabNavigator.TabPages.Add(tabPONumberAllocation)
							End If

							If CType(treNode, ServiceOrderNode).UserDefinedFieldCount <> 0 Then
								tabNavigator.Controls.Add(tabUserDefinedFields)
							End If

							If CType(treNode, ServiceOrderNode).History Then
								tabNavigator.Controls.Add(tabHistory)
							End If
						End If
					Else
						' Service Order (all other categories)

						' don't need to show selections tab because they are at the ServiceOrderDetail level
						If Not TELLERAUser.NavigatorHideEmptyTabs OrElse CType(treNode, ServiceOrderNode).History Then
							' History is shown when empty pages are wanted or when the node has
							' history. Otherwise only the two base pages remain.
							tabNavigator.Controls.AddRange(New TabPage() {tabSummary, tabProperties, tabHistory})
						Else
							tabNavigator.Controls.Add(tabSummary)
							tabNavigator.Controls.Add(tabProperties)
						End If

						' For other categories the allocation pages are offered only to Goodwill
						' items, and they land after History.
						If CType(treNode, ServiceOrderNode).CategoryType = CategoryType.Goodwill Then
							If Variables.TELLERASettings.UseBillingReferenceAllocation Then
								tabNavigator.TabPages.Add(tabBillingReferenceAllocation)
							End If

							If Variables.TELLERASettings.UsePONumberAllocation Then
								tabNavigator.TabPages.Add(tabPONumberAllocation)
							End If
						End If
					End If
				End If

				' Detail nodes have no Summary page, so Properties is first. Selections appears
				' only when sub-items exist and always sits before History.
				If TypeOf treNode Is ServiceOrderDetailNode Then
					If Not TELLERAUser.NavigatorHideEmptyTabs OrElse CType(treNode, ServiceOrderDetailNode).History Then

						If CType(treNode, ServiceOrderDetailNode).SubItemsExist Then
							tabNavigator.Controls.AddRange(New TabPage() {tabProperties, tabSelections, tabHistory})
						Else
							tabNavigator.Controls.AddRange(New TabPage() {tabProperties, tabHistory})
						End If

						' there are no comments, reminders, udfs or attachments on a service order detail node

					Else
						' Hide-empty without history: Properties alone, plus Selections when
						' sub-items exist.
						tabNavigator.Controls.Add(tabProperties)
						If CType(treNode, ServiceOrderDetailNode).SubItemsExist Then tabNavigator.Controls.Add(tabSelections)
					End If

				End If

				' display the tab control
				tabNavigator.Visible = True

			End If

		Catch ex As Exception
			' An exception after the control was hidden leaves tabNavigator invisible until a
			' later call completes a rebuild.
			ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' Loads the content of the newly selected page only, always for treSelectedNode rather than
	''' the node passed to SetTabs. At most one of these tests matches, because SelectedTab is a
	''' single page.
	''' </summary>
	Private Sub TabChanged()
		Try
			' Reset the help to the Tabs
			hlpHelpProvider.SetHelpKeyword(Me, strHelpKeyword)

			' The form-level help keyword is restored first, so leaving Reminders or Comments
			' brings it back.
			If tabNavigator.SelectedTab Is tabProperties Then
				DisplayProperties(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabBillingReferenceAllocation Then
				DisplayBillingReferenceAllocations(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabPONumberAllocation Then
				DisplayPONumberAllocations(treSelectedNode)
			End If

			' Reminder and comment rows carry their own help, so the form keyword is cleared while
			' these pages are shown.
			If tabNavigator.SelectedTab Is tabReminders Then
				' Reminder rows get their own set of Help
				hlpHelpProvider.SetHelpKeyword(Me, "")
				DisplayReminders(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabComments Then
				' Comment rows get their own set of Help
				hlpHelpProvider.SetHelpKeyword(Me, "")
				DisplayComments(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabUserDefinedFields Then
				DisplayUDFs(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabAttachments Then
				DisplayAttachments(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabDrawings Then
				DisplayDrawings(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabTransactions Then
				DisplayTransactions(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabHistory Then
				DisplayHistory(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabEmail Then
				DisplayEmails(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabSelections Then
				DisplaySelections(treSelectedNode)
			End If

			If tabNavigator.SelectedTab Is tabWebRequestDetails Then
				DisplayWebRequest(treSelectedNode)
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' Assumes the selected node is a reservation. Any other node type makes the cast throw, and
	''' the error goes to ErrorHandler.
	''' </summary>
	Private Sub UpdateRatePlan()
		Try
			Dim frmRatePlanWizard As frmReservationUpdateRatePlanWizard

			frmRatePlanWizard = New frmReservationUpdateRatePlanWizard(CType(treSelectedNode, ReservationNode).ID, CType(treSelectedNode, ReservationNode).RatePlanID)

			' Any result except Cancel reloads the whole tree so the new rate plan shows.
			If frmRatePlanWizard.ShowDialog(MdiParent) <> DialogResult.Cancel Then
				FillTree()
			End If

			frmRatePlanWizard.Dispose()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' Fetches the selected attachment's stored bytes by ID, writes them to the user's temp folder
	''' under the attachment's file name, and opens the file with its associated program.
	''' </summary>
	Private Sub ViewAttachment()
		Try
			Cursor = Cursors.WaitCursor

			Dim drwSelectedRow As DataGridViewRow = dgvAttachments.RowSelected

			If drwSelectedRow Is Nothing Then
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			Else
				' GetFileName drops any directory part of the stored name, so the file is written
				' straight into the temp folder. Nz turns a null cell into an empty string.
				Dim strFileName As String = IO.Path.GetFileName(Nz(drwSelectedRow.Cells("File Name").Value, String.Empty).ToString())
				Dim strFilePath As String = Variables.TELLERAUser.TempFilePath & strFileName
				Dim bytDocumentStream() As Byte = Nothing
				Dim dacAttachment As New DataAccessComponent
				Dim prmCollection As SqlClient.SqlParameterCollection = dacAttachment.ParameterCollection()

				prmCollection.Add("@ID", SqlDbType.Int).Value = drwSelectedRow.Cells("ID").Value

				' A single row from this procedure supplies the StoredFile column, which
				' GetStoredFile converts into a byte array.
				Dim dtrAttachmentData As DataTableReader = dacAttachment.ExecuteReader("tellera_RES_GetAttachment", prmCollection)

				' If no row comes back, bytDocumentStream stays Nothing when it reaches
				' WriteAllBytes.
				If dtrAttachmentData.Read Then
					bytDocumentStream = GetStoredFile(dtrAttachmentData("StoredFile"))
				End If

				' The reader is closed before the file is written and launched.
				dtrAttachmentData.Close()

				' The False argument overwrites any earlier copy with the same name instead of
				' appending to it.
				My.Computer.FileSystem.WriteAllBytes(strFilePath, bytDocumentStream, False)

				Process.Start(strFilePath)

			End If

		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			Cursor = Cursors.Default
		End Try
	End Sub
	''' <summary>
	''' Launches the selected drawing's location through the shell, which opens either a file or a
	''' web address.
	''' </summary>
	Private Sub OpenDrawing()
		Try
			Cursor = Cursors.WaitCursor

			Dim drwSelectedRow As DataGridViewRow = dgvDrawings.RowSelected

			If drwSelectedRow Is Nothing Then
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			Else
				' Drawings may reference files or web addresses
				Dim strFileName As String = Nz(drwSelectedRow.Cells("File Location").Value, String.Empty).ToString()
				If strFileName.StartsWith("http") OrElse strFileName.StartsWith("www.") OrElse IO.File.Exists(drwSelectedRow.Cells("File Location").Value) Then
					Process.Start(drwSelectedRow.Cells("File Location").Value)
				Else
					Throw New Exception("File does not exist.", Variables.TELLERAException)
				End If
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			Cursor = Cursors.Default
		End Try
	End Sub
	''' <summary>
	''' Shows one history row in a modal detail form.
	''' </summary>
	Private Sub ViewHistory()
		Try
			' The early exit makes this a no-op whenever the view button is disabled, even if a
			' row is selected.
			If Not btnHistoryView.Enabled Then Exit Sub
			Dim drwSelectedRow As DataGridViewRow = dgvHistory.RowSelected

			If drwSelectedRow Is Nothing Then
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			End If

			Cursor = Cursors.WaitCursor

			Dim frmHistoryView As New frmHistoryView

			' For a booking with the "all" history option, the grid's date column is named "Date
			' Changed". Every other grid uses "Date".
			If TypeOf treSelectedNode Is BookingNode AndAlso rdoHistoryAll.Checked Then
				frmHistoryView.DateChanged = CType(drwSelectedRow.Cells("Date Changed").Value, String)
			Else
				frmHistoryView.DateChanged = CType(drwSelectedRow.Cells("Date").Value, String)
			End If

			frmHistoryView.ChangedBy = CType(drwSelectedRow.Cells("Changed By").Value, String)
			frmHistoryView.Field = CType(drwSelectedRow.Cells("Field").Value, String)
			' Old and new values go through Nz so null cells show as empty text, while Changed By
			' and Field are cast directly.
			frmHistoryView.OldValue = CType(Nz(drwSelectedRow.Cells("Old Value").Value, String.Empty), String)
			frmHistoryView.NewValue = CType(Nz(drwSelectedRow.Cells("New Value").Value, String.Empty), String)

			frmHistoryView.ShowDialog(MdiParent)
			frmHistoryView.Dispose()
			frmHistoryView = Nothing

		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			Cursor = Cursors.Default
		End Try
	End Sub
	''' <summary>
	''' Only acts when a reservation node is selected. The report covers FirstBooking up to one
	''' minute before the end of LastBooking's day.
	''' </summary>
	Private Sub PrintQuickConfirmation()
		Try

			If TypeOf treSelectedNode Is ReservationNode Then
				Dim objConfirmation As New Confirmation(intReservationID, CType(treSelectedNode, ReservationNode).FirstBooking, CType(treSelectedNode, ReservationNode).LastBooking.AddMinutes(MinutesPerDay - 1))
				objConfirmation.GetConstraints()
				Dim objReport As rptConfirmation = CType(objConfirmation.GetReport, rptConfirmation)

				' A missing report or an empty data view each show a message and stop before any
				' page settings are applied.
				If objReport Is Nothing Then
					MessageBox.Show("Report does not exist.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				ElseIf CType(objReport.DataSource, DataView).Count = 0 Then
					MessageBox.Show("No data to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If

				Dim blnSwap As Boolean
				' Settings is a filtered view, so after the RowFilter, row 0 is the PaperSize
				' setting when one exists.
				objConfirmation.Settings.RowFilter = "FieldName = 'PaperSize'"
				' A stored PaperSize value of 2 forces legal paper and overrides the user's own
				' paper choice.
				If objConfirmation.Settings.Count <> 0 AndAlso CType(objConfirmation.Settings(0).Item("FieldValue"), Integer) = 2 Then
					blnSwap = True
				End If

				If blnSwap Then
					objReport.PageSettings.Margins = New Margins(0.5!, 0.25!, 0.4!, 0.25!)
					objReport.PageSettings.PaperKind = Drawing.Printing.PaperKind.Legal
				ElseIf Variables.TELLERAUser.PaperSize = PaperSize.A4 Then
					objReport.PageSettings.Margins = New Margins(0.25!, 0.25!, 0.25!, 0.25!)
					objReport.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
				Else
					objReport.PageSettings.Margins = New Margins(0.5!, 0.25!, 0.4!, 0.25!)
					objReport.PageSettings.PaperKind = Drawing.Printing.PaperKind.Letter
				End If

				' The filter is replaced to read CopiesToPrint. When the setting is absent, one
				' copy is printed.
				objConfirmation.Settings.RowFilter = "FieldName = 'CopiesToPrint'"
				If objConfirmation.Settings.Count = 0 Then
					objReport.Document.Printer.PrinterSettings.Copies = 1
				Else
					objReport.Document.Printer.PrinterSettings.Copies = CType(objConfirmation.Settings(0).Item("FieldValue"), Short)
				End If

				' The report is kept in the form's Report field before the preview is built from
				' it.
				Report = objReport

				' The preview opens non-modally as a child of the same MDI parent, so this method
				' returns while it is still open.
				Dim frmPreview As New ReportPreviewForm(Report)

				frmPreview.MdiParent = MdiParent
				frmPreview.Show()

			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

End Class
