' Implements the navigator form's actions for the selected reservation: emailing a quick
' confirmation, creating invoices and payments, reprinting and voiding invoices, voiding payments,
' opening confirmation settings and loading course details. The handlers share form state, mainly
' intReservationID, treSelectedNode and the rows of dgvTransactions. The real work is passed to a
' Confirmation object or to the MDI parent cast to BaseForm. After a successful change, the
' handlers reload the tree and the transaction grid. Every handler catches its own exceptions and
' passes them to ErrorHandler, so nothing propagates to the caller.
Imports System.Data.SqlClient
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration


Partial Public Class frmNavigator
	Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Private Declarations"

#End Region

	''' <summary>
	''' Does nothing unless the selected tree node is a ReservationNode. When it is, it reads the
	''' confirmation's settings rows into local flags and may render the detailed report. It then
	''' hands everything to Confirmation.EmailConfirmation.
	''' </summary>
	Private Sub EmailQuickConfirmation()

		Try

			If TypeOf treSelectedNode Is Common.Controls.ReservationNode Then

				' A sender address is required: the user's own address is checked first, then the
				' department's. The exception is thrown only when both are empty, and it carries
				' Variables.TELLERAException as its inner exception.
				If TELLERAUser.EmailAddress = String.Empty Then
					Dim oDepartment As New Department()
					oDepartment.Load(TELLERA.Common.Globals.Variables.TELLERAUser.DepartmentID)

					If oDepartment.EmailAddress = String.Empty Then
						Throw New Exception("You or your Department must have an email address in order to send email.", Variables.TELLERAException)
					End If
				End If


				Me.Cursor = Cursors.WaitCursor
				' The window runs from the first booking to 1439 minutes after the last booking,
				' one minute short of a day. For example, a last booking at 00:00 gives an end of
				' 23:59 that same day.
				Dim oConfirmation As New Confirmation(intReservationID, CType(treSelectedNode, Common.Controls.ReservationNode).FirstBooking, CType(treSelectedNode, Common.Controls.ReservationNode).LastBooking.AddMinutes(1439))
				oConfirmation.GetConstraints()

				Dim oReport As rptConfirmation = oConfirmation.GetReport


				If oReport Is Nothing Then
					MessageBox.Show("Report does not exist.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If


				' DataSource is assumed to be a DataView. Both early exits above and here still
				' pass through Finally, so the wait cursor is reset.
				If CType(oReport.DataSource, DataView).Count = 0 Then
					MessageBox.Show("No data to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If


				' Each setting is read the same way: Settings.RowFilter is reassigned to one
				' FieldName, and only the first matching row's FieldValue is read as an Integer,
				' where nonzero means True. A missing row leaves the default: False for flags, 0
				' for IDs and FormatID, Text for EmailFormatID and "Confirmation" for Title.
				Dim booAttachDetailedConfirmation As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName = 'AttachDetailedConfirmation'"
				If oConfirmation.Settings.Count <> 0 Then booAttachDetailedConfirmation = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booAddReservationIdToFileName As Boolean
				oConfirmation.Settings.RowFilter = "FieldName = 'AddReservationIdToFileName'"
				If oConfirmation.Settings.Count <> 0 Then booAddReservationIdToFileName = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0

				oConfirmation.Settings.RowFilter = "FieldName = 'FormatID'"
				Dim enuFormatID As Confirmation.ConfirmationFormat
				If oConfirmation.Settings.Count <> 0 Then enuFormatID = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer)

				Dim booAttachICSFile As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='AttachICSFile'"
				If oConfirmation.Settings.Count <> 0 Then booAttachICSFile = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0

				Dim enuEmailFormatID As Common.Constants.ConfirmationEmailFormat
				oConfirmation.Settings.RowFilter = "FieldName = 'EmailFormatID'"
				If oConfirmation.Settings.Count = 0 Then

					enuEmailFormatID = Common.Constants.ConfirmationEmailFormat.Text

				Else

					enuEmailFormatID = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer)

				End If

				Dim intEmailHeaderMessageID As Integer
				oConfirmation.Settings.RowFilter = "FieldName ='EmailHeaderMessageID'"
				If oConfirmation.Settings.Count <> 0 Then intEmailHeaderMessageID = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer)
				Dim intEmailFooterMessageID As Integer
				oConfirmation.Settings.RowFilter = "FieldName ='EmailFooterMessageID'"
				If oConfirmation.Settings.Count <> 0 Then intEmailFooterMessageID = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer)

				Dim booSuppressPricing As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='SuppressPricing'"
				If oConfirmation.Settings.Count <> 0 Then booSuppressPricing = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booSuppressLocation As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='SuppressLocation'"
				If oConfirmation.Settings.Count <> 0 Then booSuppressLocation = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0

				Dim booEmailToContact As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailToContact'"
				If oConfirmation.Settings.Count <> 0 Then booEmailToContact = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booEmailToAltResContact As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailToAltContact'"
				If oConfirmation.Settings.Count <> 0 Then booEmailToAltResContact = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booEmailToGroup As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailToGroup'"
				If oConfirmation.Settings.Count <> 0 Then booEmailToGroup = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booEmailToWebUser As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailToWebUser'"
				If oConfirmation.Settings.Count <> 0 Then booEmailToWebUser = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0

				Dim booEmailCCContact As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailCCContact'"
				If oConfirmation.Settings.Count <> 0 Then booEmailCCContact = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booEmailCCAltContact As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailCCAltContact'"
				If oConfirmation.Settings.Count <> 0 Then booEmailCCAltContact = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booEmailCCGroup As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailCCGroup'"
				If oConfirmation.Settings.Count <> 0 Then booEmailCCGroup = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0
				Dim booEmailCCWebUser As Boolean = False
				oConfirmation.Settings.RowFilter = "FieldName ='EmailCCWebUser'"
				If oConfirmation.Settings.Count <> 0 Then booEmailCCWebUser = CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) <> 0

				Dim strTitle As String
				oConfirmation.Settings.RowFilter = "FieldName ='Title'"
				If oConfirmation.Settings.Count <> 0 Then
					strTitle = CType(oConfirmation.Settings(0).Item("FieldValue"), String)
				Else
					strTitle = "Confirmation"
				End If


				' Page setup is applied only when the detailed confirmation is attached. A
				' PaperSize setting of Legal takes priority over the user's own paper size.
				' Otherwise A4 users get 0.25 margins all round, and everyone else gets Letter
				' with the same margins as Legal.
				If booAttachDetailedConfirmation Then

					Dim booIsLEgal As Boolean

					oConfirmation.Settings.RowFilter = "FieldName = 'PaperSize'"
					If oConfirmation.Settings.Count <> 0 Then

						If CType(oConfirmation.Settings(0).Item("FieldValue"), Integer) = CType(Common.Constants.PaperSize.Legal, Integer) Then
							booIsLEgal = True
						End If

					End If


					If booIsLEgal Then

						Dim objMargins As DataDynamics.ActiveReports.Document.Margins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
						oReport.PageSettings.PaperKind = Printing.PaperKind.Legal
						oReport.PageSettings.Margins = objMargins

					Else

						If TELLERAUser.PaperSize = Common.Constants.PaperSize.A4 Then

							Dim objMargins As DataDynamics.ActiveReports.Document.Margins = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)
							oReport.PageSettings.PaperKind = Printing.PaperKind.A4
							oReport.PageSettings.Margins = objMargins

						Else

							Dim objMargins As DataDynamics.ActiveReports.Document.Margins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
							oReport.PageSettings.PaperKind = Printing.PaperKind.Letter
							oReport.PageSettings.Margins = objMargins

						End If

					End If

					' Report is a form member, and Run renders it before it is passed to
					' EmailConfirmation below, cast back to rptConfirmation.
					Report = oReport

					Report.Run()

				End If


				' All arguments are positional, so their order must match EmailConfirmation's
				' parameter list exactly when flags are added or removed.
				oConfirmation.EmailConfirmation(intReservationID, booAttachDetailedConfirmation, CType(Report, rptConfirmation), booAttachICSFile, enuEmailFormatID, intEmailHeaderMessageID, booSuppressPricing, intEmailFooterMessageID, booSuppressLocation, strTitle, booEmailToContact, booEmailToAltResContact, booEmailToGroup, booEmailToWebUser, booEmailCCContact, booEmailCCAltContact, booEmailCCGroup, booEmailCCWebUser, booAddReservationIdToFileName, "")


			End If

		Catch ex As Exception

			ErrorHandler(ex)

		Finally

			' Runs on every exit, including the early Exit Sub paths and exceptions handled above.
			Me.Cursor = Cursors.Default

		End Try

	End Sub

	''' <summary>
	''' The MDI parent creates the invoice. If the parent is not a BaseForm, the cast throws and
	''' ErrorHandler reports it. The transaction grid is refreshed only when no exception occurs.
	''' </summary>
	Private Sub NewInvoice()

		Try

			CType(MyBase.MdiParent, Common.BaseObjects.BaseForm).NewInvoice(intReservationID)

			RefreshTransactions(treSelectedNode)

		Catch ex As Exception

			ErrorHandler(ex)

		End Try


	End Sub

	''' <summary>
	''' Defaults to no invoice number and the user's own department. With exactly one selected row,
	''' the row's invoice is prefilled, but only if the user may act on it. For example, a user in
	''' department 3 selecting a department 5 row, without supervisor rights or
	''' PaymentsDepositsAdjustments access, gets a blank invoice in department 3.
	''' </summary>
	Private Sub NewPayment()

		Try

			Dim strInvoiceNo As String = String.Empty
			Dim intDepartmentID As Integer = Variables.TELLERAUser.DepartmentID


			If dgvTransactions.SelectedRows.Count = 1 Then

				If Variables.TELLERAUser.Type = Common.Constants.UserType.Supervisor OrElse Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[PaymentsDepositsAdjustments]) Then

					strInvoiceNo = CType(dgvTransactions.RowSelected.Cells("Invoice No.").Value, String)
					intDepartmentID = CType(dgvTransactions.RowSelected.Cells("DepartmentID").Value, Integer)

				ElseIf Variables.TELLERAUser.DepartmentID = dgvTransactions.RowSelected.Cells("DepartmentID").Value Then

					strInvoiceNo = CType(dgvTransactions.RowSelected.Cells("Invoice No.").Value, String)
					intDepartmentID = Variables.TELLERAUser.DepartmentID

				End If

			End If


			' The views are reloaded only when the parent reports that a payment was saved. The
			' node's Refresh flag is set before FillChildList rebuilds the child list.
			If (CType(MyBase.MdiParent, Common.BaseObjects.BaseForm).NewPayment(intReservationID, strInvoiceNo, intDepartmentID)) Then

				treSelectedNode.Refresh = True
				FillChildList(treSelectedNode)
				DisplayTransactions(treSelectedNode)
				RefreshTransactions(treSelectedNode)

			End If

		Catch ex As Exception

			ErrorHandler(ex)

		End Try

	End Sub

	''' <summary>
	''' Groups the selected invoice rows by the pair (DepartmentID, Void) and keeps only the
	''' departments the user may access. It builds one DataSet of invoice numbers per group and
	''' hands them to the MDI parent as PDF. The reservation node's email address is passed along
	''' with them.
	''' </summary>
	Private Sub ReprintInvoices()

		Try

			Dim strEmailAddress As String = CType(treSelectedNode, Common.Controls.ReservationNode).EmailAddress


			Dim lstReprintingInvoices As New List(Of ReprintInvoice)
			Dim lstDepartmentList As New List(Of Integer)

			For Each dgvrRow As DataGridViewRow In dgvTransactions.SelectedRows

				' Rows whose Type is not "Invoice" are ignored in both passes.
				If dgvrRow.Cells("Type").Value = "Invoice" Then

					Dim booAlreadyAdded As Boolean = False

					' This is a linear duplicate check over the groups collected so far. For
					' example, selected rows (dept 2, not void), (dept 2, void) and (dept 2, not
					' void) produce two groups: (2, False) and (2, True).
					For Each objReprintInvoice As ReprintInvoice In lstReprintingInvoices
						If objReprintInvoice.DepartmentID = dgvrRow.Cells("DepartmentID").Value Then
							If Functions.Nz(dgvrRow.Cells("Void").Value, String.Empty) = "Yes" Then
								If objReprintInvoice.Void Then
									booAlreadyAdded = True
								End If
							Else
								If Not objReprintInvoice.Void Then
									booAlreadyAdded = True
								End If
							End If
						End If
					Next


					If Not booAlreadyAdded Then

						' A department the user cannot access never gets a group. Because the
						' second pass only fills existing groups, that department's rows are left
						' out entirely.
						If Variables.TELLERAUser.Type = Common.Constants.UserType.Supervisor OrElse Variables.TELLERAUser.DepartmentID = dgvrRow.Cells("DepartmentID").Value OrElse Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[PaymentsDepositsAdjustments]) Then

							Dim objReprintInvoice As New ReprintInvoice()
							objReprintInvoice.DepartmentID = CType(dgvrRow.Cells("DepartmentID").Value, Integer)
							If Functions.Nz(dgvrRow.Cells("Void").Value, String.Empty) = "Yes" Then
								objReprintInvoice.Void = True
							End If
							lstReprintingInvoices.Add(objReprintInvoice)

						End If

					End If

				End If

			Next


			' Also thrown when invoices were selected but every one was filtered out by the
			' permission check.
			If lstReprintingInvoices.Count = 0 Then

				Throw New Exception("No Invoices selected.", Variables.TELLERAException)

			End If


			Dim lstDataSets As New List(Of DataSet)

			For Each VoiceInvoice As ReprintInvoice In lstReprintingInvoices

				Dim oDatSet As New DataSet("Invoices")
				Dim oDataTable As DataTable = oDatSet.Tables.Add("Data")
				Dim oDataRow As DataRow

				' An attribute mapping means that, when the DataSet is written as XML, each
				' InvoiceNo becomes an attribute of its Data element rather than a child element.
				oDatSet.Tables("Data").Columns.Add("InvoiceNo", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

				For Each dgvrRow As DataGridViewRow In dgvTransactions.SelectedRows

					If dgvrRow.Cells("Type").Value = "Invoice" Then

						If dgvrRow.Cells("DepartmentID").Value = VoiceInvoice.DepartmentID Then

							' A row joins a group only if its void state matches the group's. Nz
							' treats a null Void cell as not void.
							If (VoiceInvoice.Void AndAlso Functions.Nz(dgvrRow.Cells("Void").Value, String.Empty) = "Yes") OrElse (Not VoiceInvoice.Void AndAlso Functions.Nz(dgvrRow.Cells("Void").Value, String.Empty) <> "Yes") Then

								oDataRow = oDataTable.NewRow()
								oDataRow("InvoiceNo") = dgvrRow.Cells("Invoice No.").Value
								oDataTable.Rows.Add(oDataRow)

							End If

						End If

					End If

				Next


				' lstDataSets and lstDepartmentList are filled together, so index i in one always
				' matches index i in the other.
				lstDataSets.Add(oDatSet)
				lstDepartmentList.Add(VoiceInvoice.DepartmentID)

				oDatSet.Dispose()
				oDatSet = Nothing
				oDataTable.Dispose()
				oDataTable = Nothing
				oDataRow = Nothing

			Next

			CType(MyBase.MdiParent, Common.BaseObjects.BaseForm).ReprintInvoices(lstDataSets, lstDepartmentList, False, False, Common.Constants.InvoiceReprintFormat.PDF, strEmailAddress, intReservationID)


		Catch ex As Exception

			ErrorHandler(ex)

		End Try

	End Sub

	''' <summary>
	''' Voids the single row in dgvTransactions.RowSelected, which must be an invoice row with
	''' "Invoice No." and "DepartmentID" cells. Cancelling the reason dialog exits before anything
	''' is built or sent.
	''' </summary>
	Private Sub VoidInvoice()

		Try

			Dim strVoidReason As String

			With New Common.BaseObjects.frmVoidInvoiceReason

				If .ShowDialog(MyBase.MdiParent) <> Windows.Forms.DialogResult.OK Then

					.Dispose()
					Exit Sub

				End If

				strVoidReason = .VoidReason

				.Dispose()

			End With


			Dim oDatSet As New DataSet("Invoices")
			Dim oDataTable As DataTable = oDatSet.Tables.Add("Data")

			' The DataSet has the same shape as the reprint one, plus a VoidReason attribute
			' column. It holds one row for the selected invoice.
			oDatSet.Tables("Data").Columns.Add("InvoiceNo", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
			oDatSet.Tables("Data").Columns.Add("VoidReason", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

			Dim oDataRow As DataRow = oDataTable.NewRow()
			oDataRow("InvoiceNo") = dgvTransactions.RowSelected.Cells("Invoice No.").Value
			oDataRow("VoidReason") = strVoidReason
			oDataTable.Rows.Add(oDataRow)

			' On success, FillTree rebuilds the whole tree rather than a single node's children,
			' and then the transaction views are redisplayed.
			If CType(MyBase.MdiParent, Common.BaseObjects.BaseForm).VoidInvoices(oDatSet, CType(dgvTransactions.RowSelected.Cells("DepartmentID").Value, Integer)) Then

				MessageBox.Show("Invoice has been voided.", "Void Invoice", MessageBoxButtons.OK, MessageBoxIcon.Information)
				FillTree()
				DisplayTransactions(treSelectedNode)
				RefreshTransactions(treSelectedNode)

			End If

			oDatSet.Dispose()
			oDatSet = Nothing
			oDataRow = Nothing

		Catch ex As Exception

			ErrorHandler(ex)

		End Try

	End Sub

	''' <summary>
	''' Reuses the invoice void-reason dialog. The payment is identified by the selected row's "ID"
	''' cell, and the views are reloaded the same way as after a new payment.
	''' </summary>
	Private Sub VoidPayment()

		Try

			Dim strVoidReason As String

			With New Common.BaseObjects.frmVoidInvoiceReason

				If .ShowDialog(MyBase.MdiParent) <> Windows.Forms.DialogResult.OK Then

					.Dispose()
					Exit Sub

				End If

				strVoidReason = .VoidReason

				.Dispose()

			End With


			If CType(MyBase.MdiParent, Common.BaseObjects.BaseForm).VoidPayment(CType(dgvTransactions.RowSelected.Cells("ID").Value, Integer), strVoidReason) Then
				MessageBox.Show("Transaction has been voided.", "Void Transaction", MessageBoxButtons.OK, MessageBoxIcon.Information)
				treSelectedNode.Refresh = True
				FillChildList(treSelectedNode)
				DisplayTransactions(treSelectedNode)
				RefreshTransactions(treSelectedNode)
			End If


		Catch ex As Exception

			ErrorHandler(ex)

		End Try


	End Sub

	''' <summary>
	''' The reservation node is found with FindReservation(intReservationID) instead of
	''' treSelectedNode. The same 1439-minute window as the quick confirmation is used. SettingsOnly
	''' must be set before ShowForm.
	''' </summary>
	Private Sub ConfirmationSettings()

		Try

			Dim oReservationNode As Common.Controls.ReservationNode = FindReservation(intReservationID)
			Dim oConfirmation As New Confirmation(intReservationID, oReservationNode.FirstBooking, oReservationNode.LastBooking.AddMinutes(1439))
			oConfirmation.SettingsOnly = True

			' Uses Cursor.Current, not Me.Cursor as in EmailQuickConfirmation, and is reset in
			' Finally.
			Cursor.Current = Cursors.WaitCursor
			oConfirmation.ShowForm(MyBase.MdiParent)

		Catch ex As Exception

			ErrorHandler(ex)

		Finally

			Cursor.Current = Cursors.Default

		End Try

	End Sub

	Private Sub SetCourseInfo()

		Try

			Dim dac As New Common.DataAccessComponent
			Dim cmdParameters As SqlParameterCollection = dac.ParameterCollection

			cmdParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID

			Dim oSqlDataReader As DataTableReader = dac.ExecuteReader("tellera_RES_Navigator_ReservationCourseInfo", cmdParameters)


			' At most one row is read. If there are no rows, the labels keep whatever they showed
			' before.
			If oSqlDataReader.Read() Then

				lblTermValue.Text = Functions.Nz(oSqlDataReader("Term"), String.Empty)
				lblCRNValue.Text = Functions.Nz(oSqlDataReader("CRN"), String.Empty)
				lblCourseValue.Text = Functions.Nz(oSqlDataReader("Course"), String.Empty)
				lblUnitValue.Text = Functions.Nz(oSqlDataReader("Unit"), String.Empty)
				lblInstructorValue.Text = Functions.Nz(oSqlDataReader("Instructor"), String.Empty)
				lblEnrollmentValue.Text = oSqlDataReader("Enrollment")

			End If
			' The reader is closed before the same DataAccessComponent runs its second query.
			oSqlDataReader.Close()

			' The dates grid is rebound on every call. The second argument is passed to Retrieve
			' as given, alongside the reused @ReservationID parameter.
			lvwCourseDates.DataSource = dac.Retrieve("tellera_RES_Navigator_ReservationCourseDates", "[Start Date], [Start Time], Location", cmdParameters)

			dac.Dispose()
			dac = Nothing

			cmdParameters = Nothing

		Catch ex As Exception

			ErrorHandler(ex)

		End Try

	End Sub


End Class
