' Validates selected service orders against the database and produces reservation and booking
' output: confirmations that are prompted, previewed, printed or emailed, plus service order
' forms, setup worksheets, transaction reports and banquet event orders. Most routines read shared
' form state: intReservationID for the open reservation, treSelectedNode or
' treNavigator.SelectedNode for the tree context, and the gvData grid for selected rows.
' Report-based paths assign the form's Report property, and sometimes ReportDataSource, before
' calling RunReport or running the report directly. Paths that open a dialog hand the work to a
' Confirmation, SetupWorksheet, BanquetEventOrder or navigator form shown under MdiParent. Errors
' are routed to ErrorHandler, and the cursor is reset in Finally blocks.
Option Explicit On

Imports TELLERA.Reports
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.BaseObjects
Imports System.Drawing.Printing
Imports PaperSize = TELLERA.Common.Constants.PaperSize
Imports TELLERA.Kernel.Rooming
Imports TELLERA.Client.Core
Imports TELLERA.QueryRequestDtos


Partial Public Class frmNavigator
	Inherits GenericForm

#Region "Declarations"

#End Region

#Region "Methods"

	''' <summary>
	''' Results come back only through the ByRef arguments. strError is set when the user lacks
	''' PrintOrder access, when any selected row is deleted, or when the stored procedure reports an
	''' error. Otherwise the category ID and name come from the procedure's first row. strError is
	''' never cleared here, so callers should pass it in empty and test it afterwards.
	''' </summary>
	Private Sub ValidateServiceOrders(ByRef strError As String, ByRef intCategoryID As Integer, ByRef strCategory As String, blnCheckReviewable As Boolean, blnCheckCategoryState As Boolean)

		Dim cmd As DataAccessComponent
		Dim par As SqlClient.SqlParameterCollection
		Dim rdr As DataTableReader

		' The security check runs before any data access, so a user without access never reaches
		' the database.
		If Not TELLERAUser.SecurityAccess(SecurityProcess.PrintOrder) Then
			strError = "One or more Service Orders are locked or you do not have access."
			Exit Sub
		End If

		Dim lstIDs As New List(Of Integer)

		cmd = New DataAccessComponent
		par = cmd.ParameterCollection

		' Group rows are skipped. IDs are read from grid display text, so the ID column must
		' display a plain integer.
		For Each intRow As Integer In gvData.GetSelectedRows
			If gvData.IsGroupRow(intRow) Then Continue For
			If gvData.IsValidRowHandle(intRow) Then
				lstIDs.Add(CInt(gvData.GetRowCellDisplayText(intRow, "ID")))
				' Any nonzero Deleted value stops the whole validation; one deleted row fails the
				' batch.
				If CDbl(gvData.GetRowCellDisplayText(intRow, "Deleted")) <> 0 Then
					strError = "One or more Service Orders are deleted and cannot be changed."
					' There is no Try/Finally here, so the command must be disposed by hand before
					' this early exit.
					cmd.Dispose()
					Exit Sub
				End If
			End If
		Next

		With par
			With .Add("@ServiceOrderList", SqlDbType.Xml)
				' All selected IDs go to the procedure as one XML parameter built by GetIDsXML,
				' rather than one call per order.
				.Value = GetIDsXML(lstIDs, "ServiceOrders")
			End With
			With .Add("@UserID", SqlDbType.Int)
				.Value = TELLERAUser.ID
			End With
			With .Add("@CheckReviewable", SqlDbType.Bit)
				.Value = blnCheckReviewable
			End With
			With .Add("@CheckCategoryState", SqlDbType.Bit)
				.Value = blnCheckCategoryState
			End With
		End With
		rdr = cmd.ExecuteReader("tellera_RES_ServiceOrderValidation", par)
		' Only the first result row is read. If the procedure returns no rows, every output
		' argument keeps its incoming value.
		If rdr.Read Then
			' A non-empty Error column takes precedence; the category columns are read only when
			' there is no error, with Nz supplying 0 or an empty string for nulls.
			If Nz(rdr("Error"), String.Empty) <> String.Empty Then
				strError = CStr(rdr("Error"))
			Else
				intCategoryID = CInt(Nz(rdr("CategoryID"), 0))
				strCategory = CStr(Nz(rdr("Category"), String.Empty))
			End If
		End If
		rdr.Close()
		rdr = Nothing

		cmd.Dispose()
		cmd = Nothing
		par = Nothing

	End Sub

	''' <summary>
	''' These overloads default the node to treSelectedNode and blnForcePrompt to False.
	''' </summary>
	Private Sub SendConfirmation()
		SendConfirmation(treSelectedNode)
	End Sub

	Private Sub SendConfirmation(blnForcePrompt As Boolean)
		SendConfirmation(treSelectedNode, blnForcePrompt)
	End Sub

	Private Sub SendConfirmation(treNode As NavigatorNode)
		SendConfirmation(treNode, False)
	End Sub

	''' <summary>
	''' Builds a Confirmation for a booking or a whole reservation, then acts on the user's
	''' NavigatorSendConfirmationOption: it shows the dialog, previews, prints, or emails.
	''' blnForcePrompt forces the dialog whatever the option is.
	''' </summary>
	Private Sub SendConfirmation(treNode As NavigatorNode, blnForcePrompt As Boolean)

		Dim cnf As Confirmation
		Dim bkn As BookingNode
		Dim rsn As ReservationNode
		Dim rpt As rptConfirmation
		Dim mar As DataDynamics.ActiveReports.Document.Margins
		Dim blnLegal As Boolean
		Dim rptLocal As rptConfirmation
		Dim blnAttachDetailedConfirmation As Boolean
		Dim blnAttachICSFile As Boolean
		Dim eceEmailFormat As ConfirmationEmailFormat
		Dim intFormatID As Integer
		Dim intHeaderMessageID As Integer
		Dim intFooterMessageID As Integer
		Dim strTitle As String
		Dim blnSuppressPricing As Boolean
		Dim blnSuppressLocation As Boolean
		Dim blnEmailToContact As Boolean
		Dim blnEmailToAltContact As Boolean
		Dim blnEmailToGroup As Boolean
		Dim blnEmailToWebUser As Boolean
		Dim blnEmailCCContact As Boolean
		Dim blnEmailCCAltContact As Boolean
		Dim blnEmailCCGroup As Boolean
		Dim blnEmailCCWebUser As Boolean
		Dim blnAddReservationIdToFileName As Boolean

		Dim blnLegal2 As Boolean
		Dim mar2 As DataDynamics.ActiveReports.Document.Margins

		Try
			' These flags make the navigator refresh its counts afterwards; the attachment count
			' is refreshed only when the DocumentManagement license key is present.
			blnRefreshEmailCount = True
			blnRefreshAttachmentCount = TELLERASettings.LicenseKeys.Contains(LicenseKey.DocumentManagement)

			' Any node that is not a BookingNode is cast to ReservationNode. Another node type
			' makes CType throw, and the Catch passes that to ErrorHandler.
			If TypeOf treNode Is BookingNode Then
				bkn = CType(treNode, BookingNode)
				If TELLERAUser.NavigatorSendConfirmationOption <> NavigatorSendConfirmationOption.Prompt Then
					' In the non-prompt modes the end date is pushed 1439 minutes (23h59m) past
					' midnight so the whole last day is covered; an end of 10 March 00:00 becomes
					' 10 March 23:59. Prompt mode passes the bare date to the dialog.
					cnf = New Confirmation(intReservationID, bkn.ID, DateOnly(bkn.TimeBookingStart), DateOnly(bkn.TimeBookingEnd).AddMinutes(1439))
				Else
					cnf = New Confirmation(intReservationID, bkn.ID, DateOnly(bkn.TimeBookingStart), DateOnly(bkn.TimeBookingEnd))
				End If
			Else
				rsn = CType(treNode, ReservationNode)
				If TELLERAUser.NavigatorSendConfirmationOption <> NavigatorSendConfirmationOption.Prompt Then
					cnf = New Confirmation(intReservationID, rsn.FirstBooking, rsn.LastBooking.AddMinutes(1439))
				Else
					cnf = New Confirmation(intReservationID, rsn.FirstBooking, rsn.LastBooking)
				End If
			End If

			If TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.Prompt OrElse blnForcePrompt Then

				Cursor.Current = Cursors.WaitCursor
				cnf.ShowForm(MdiParent)

			ElseIf TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.Preview OrElse TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.Print Then

				' GetConstraints must run before GetReport and before Settings is read. A missing
				' report or an empty DataView aborts with a message; Exit Sub inside the Try still
				' runs the Finally, so the cursor is reset.
				cnf.GetConstraints()
				rpt = cnf.GetReport
				If rpt Is Nothing Then
					MessageBox.Show("Report does not exist.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) : Exit Sub
				ElseIf CType(rpt.DataSource, DataView).Count = 0 Then
					MessageBox.Show("No data to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) : Exit Sub
				End If

				Cursor.Current = Cursors.WaitCursor
				' Settings is a filtered view. Each lookup resets RowFilter to one FieldName and
				' takes only the first match, and a nonzero Count converts to True.
				cnf.Settings.RowFilter = "FieldName = 'PaperSize'"
				If cnf.Settings.Count Then
					blnLegal = CInt(cnf.Settings(0)("FieldValue")) = PaperSize.Legal
				End If

				' A Legal paper size in the confirmation settings wins; otherwise the user's own
				' PaperSize chooses between A4 and Letter, each with its own margins.
				If blnLegal Then
					mar = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
					rpt.PageSettings.PaperKind = PaperKind.Legal
				Else
					If TELLERAUser.PaperSize = PaperSize.A4 Then
						mar = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)
						rpt.PageSettings.PaperKind = PaperKind.A4
					Else
						mar = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
						rpt.PageSettings.PaperKind = PaperKind.Letter
					End If
				End If

				rpt.PageSettings.Margins = mar

				' When no CopiesToPrint setting exists, one copy is printed.
				cnf.Settings.RowFilter = "FieldName = 'CopiesToPrint'"
				If cnf.Settings.Count = 0 Then
					rpt.Document.Printer.PrinterSettings.Copies = 1
				Else
					rpt.Document.Printer.PrinterSettings.Copies = CShort(cnf.Settings(0)("FieldValue"))
				End If

				Report = rpt

				' In Print mode the report is run here before printing. In Preview mode the unrun
				' report goes to the preview form.
				If TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.Print Then

					Report.Run()
					Report.Document.Print(true, false, True)

				Else

					Dim rpv As New ReportPreviewForm(rpt)
					rpv.MdiParent = MdiParent
					rpv.Show()

				End If

			ElseIf TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.Email Then

				' Sending needs a sender address, taken from the user or, failing that, the user's
				' department. With neither, the thrown exception reaches ErrorHandler before any
				' report is built.
				If TELLERAUser.EmailAddress = String.Empty Then
					Dim objDepartment As New Department
					objDepartment.Load(TELLERAUser.DepartmentID)
					If objDepartment.EmailAddress = String.Empty Then
						Throw New Exception("You or your Department must have an email address in order to send email.", TELLERAException)
					End If
				End If

				cnf.GetConstraints()
				rptLocal = cnf.GetReport
				If rptLocal Is Nothing Then
					MessageBox.Show("Report does not exist.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) : Exit Sub
				ElseIf CType(rptLocal.DataSource, DataView).Count = 0 Then
					MessageBox.Show("No data to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) : Exit Sub
				End If

				Cursor.Current = Cursors.WaitCursor
				' Each email setting that is absent keeps its default: False for flags and 0 for
				' IDs. The email format defaults to PlainText and the title to "Confirmation".
				cnf.Settings.RowFilter = "FieldName = 'AttachDetailedConfirmation'"
				If cnf.Settings.Count Then
					blnAttachDetailedConfirmation = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If
				cnf.Settings.RowFilter = "FieldName = 'AddReservationIdToFileName'"
				If cnf.Settings.Count Then
					blnAddReservationIdToFileName = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName = 'FormatID'"
				If cnf.Settings.Count Then
					intFormatID = CInt(cnf.Settings(0)("FieldValue"))
				End If
				cnf.Settings.RowFilter = "FieldName ='AttachICSFile'"
				If cnf.Settings.Count Then
					blnAttachICSFile = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName = 'EmailFormatID'"
				If cnf.Settings.Count = 0 Then
					eceEmailFormat = ConfirmationEmailFormat.PlainText
				Else
					eceEmailFormat = CType(cnf.Settings(0)("FieldValue"), ConfirmationEmailFormat)
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailHeaderMessageID'"
				If cnf.Settings.Count Then
					intHeaderMessageID = CType(cnf.Settings(0)("FieldValue"), Integer)
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailFooterMessageID'"
				If cnf.Settings.Count Then
					intFooterMessageID = CType(cnf.Settings(0)("FieldValue"), Integer)
				End If

				cnf.Settings.RowFilter = "FieldName ='SuppressPricing'"
				If cnf.Settings.Count Then
					blnSuppressPricing = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='SuppressLocation'"
				If cnf.Settings.Count Then
					blnSuppressLocation = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailToContact'"
				If cnf.Settings.Count Then
					blnEmailToContact = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailToAltContact'"
				If cnf.Settings.Count Then
					blnEmailToAltContact = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailToGroup'"
				If cnf.Settings.Count Then
					blnEmailToGroup = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailToWebUser'"
				If cnf.Settings.Count Then
					blnEmailToWebUser = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailCCContact'"
				If cnf.Settings.Count Then
					blnEmailCCContact = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailCCAltContact'"
				If cnf.Settings.Count Then
					blnEmailCCAltContact = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailCCGroup'"
				If cnf.Settings.Count Then
					blnEmailCCGroup = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='EmailCCWebUser'"
				If cnf.Settings.Count Then
					blnEmailCCWebUser = CInt(cnf.Settings(0)("FieldValue")) <> 0
				End If

				cnf.Settings.RowFilter = "FieldName ='Title'"
				If cnf.Settings.Count Then
					strTitle = CStr(cnf.Settings(0)("FieldValue"))
				Else
					strTitle = "Confirmation"
				End If

				' Report is always passed to EmailConfirmation, but it is laid out and run only
				' when a detailed confirmation is attached. The paper-size rules repeat the print
				' path using blnLegal2 and mar2.
				Report = rptLocal

				If blnAttachDetailedConfirmation Then
					cnf.Settings.RowFilter = "FieldName = 'PaperSize'"
					If cnf.Settings.Count Then
						blnLegal2 = CInt(cnf.Settings(0)("FieldValue")) = PaperSize.Legal
					End If

					If blnLegal2 Then
						mar2 = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
						rptLocal.PageSettings.PaperKind = PaperKind.Legal
					Else
						If TELLERAUser.PaperSize = PaperSize.A4 Then
							mar2 = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)
							rptLocal.PageSettings.PaperKind = PaperKind.A4
						Else
							mar2 = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
							rptLocal.PageSettings.PaperKind = PaperKind.Letter
						End If
					End If

					rptLocal.PageSettings.Margins = mar2

					Report.Run()
				End If

				' Every value gathered from Settings is passed through here, with an empty string
				' as the final argument.
				cnf.EmailConfirmation(intReservationID, blnAttachDetailedConfirmation, Report, blnAttachICSFile, eceEmailFormat, intHeaderMessageID, blnSuppressPricing, intFooterMessageID,
										blnSuppressLocation, strTitle, blnEmailToContact, blnEmailToAltContact, blnEmailToGroup, blnEmailToWebUser, blnEmailCCContact,
										blnEmailCCAltContact, blnEmailCCGroup, blnEmailCCWebUser, blnAddReservationIdToFileName, "")
			End If

		Catch exp As Exception

			ErrorHandler(exp)

		Finally

			' The wait cursor is cleared on every exit path, including the Exit Sub branches and
			' exceptions.
			Cursor.Current = Cursors.Default

		End Try

	End Sub

#End Region

#Region "Print Stuff"
	'Navigator cannot pass any locks anyway, so don't take these parameters.

	Private Sub PrintListItem()

		' Requires a focused row and at least one selection whose first entry is not a group row.
		' Under a reservation node the row's ID is looked up as a booking under that reservation
		' and confirmed; under a booking node the selected service orders are printed.
		Try
			Dim row As DataRow

			row = gvData.GetFocusedDataRow
			If row Is Nothing OrElse gvData.SelectedRowsCount = 0 OrElse gvData.IsGroupRow(gvData.GetSelectedRows(0)) Then
				Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			End If

			If TypeOf treSelectedNode Is ReservationNode Then
				Dim bkn As BookingNode

				bkn = FindBookingNode(CType(treSelectedNode, ReservationNode), CInt(row("ID")))
				SendConfirmation(bkn)
			ElseIf TypeOf treSelectedNode Is BookingNode Then
				PrintSelectedServiceOrders()
			End If

		Catch exp As Exception
			ErrorHandler(exp)

		End Try

	End Sub

	Private Sub PrintReservationConfirmation()
		PrintReservationConfirmation(False)
	End Sub

	''' <summary>
	''' Always opens the confirmation dialog, whatever the user's send option, for the whole span of
	''' the reservation selected in the tree. blnLiteInvoice is passed straight to the Confirmation.
	''' </summary>
	Private Sub PrintReservationConfirmation(blnLiteInvoice As Boolean)

		Try
			Dim rsn As ReservationNode
			Dim cnf As Confirmation

			Cursor = Cursors.WaitCursor

			rsn = CType(treNavigator.SelectedNode, ReservationNode)
			cnf = New Confirmation(intReservationID, rsn.FirstBooking, rsn.LastBooking, blnLiteInvoice)
			cnf.ShowForm(MdiParent)

		Catch exp As Exception

			ErrorHandler(exp)

		Finally

			Cursor = Cursors.Default

		End Try

	End Sub

	''' <summary>
	''' Builds a service order form for one order. The same parameter collection feeds every
	''' Retrieve call, and the second argument of each call is its sort order. cmd is declared
	''' outside the Try so the Finally can dispose it after any failure.
	''' </summary>
	Private Sub PrintServiceOrder(treNode As ServiceOrderNode)

		Dim cmd As DataAccessComponent = Nothing

		Try
			Dim par As SqlClient.SqlParameterCollection

			Dim dtvData As DataView
			Dim dtvNotes As DataView
			Dim dtvComments As DataView
			Dim dtvActivities As DataView
			Dim dtvUDFs As DataView

			Dim rso As rptServiceOrderForm
			Dim mar As DataDynamics.ActiveReports.Document.Margins

			Cursor = Cursors.WaitCursor

			cmd = New DataAccessComponent
			par = cmd.ParameterCollection
			With par
				With .Add("@ServiceOrderID", SqlDbType.Int)
					.Value = treNode.ID
				End With
				With .Add("@HighlightDays", SqlDbType.Int)
					.Value = TELLERAUser.NavigatorServiceOrdersHighlightDays
				End With
				With .Add("@PrintItemNotes", SqlDbType.Bit)
					.Value = TELLERAUser.NavigatorServiceOrdersShowItemNotes
				End With
				With .Add("@PrintItemSpecialInstructions", SqlDbType.Bit)
					.Value = TELLERAUser.NavigatorServiceOrdersShowItemSpecialInstructions
				End With
			End With
			dtvData = cmd.Retrieve("tellera_RPT_ServiceOrderForm", "CategoryDescription, BookingDate, SOStartTime, GroupName, SOID, SeqNo", par)

			' An empty main result aborts before any subreport data is fetched.
			If dtvData.Count = 0 Then
				Throw New Exception("No data to print.", TELLERAException)
			End If

			dtvUDFs = cmd.Retrieve("tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", par)

			' Notes are fetched only when a notes category is configured, and activities only when
			' that setting is on. Otherwise those views stay Nothing and are passed to the report
			' as Nothing.
			If TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
				dtvNotes = cmd.Retrieve("tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", par)
			End If

			dtvComments = cmd.Retrieve("tellera_RPT_ServiceOrderForm_Comments", "SOID, ID", par)
			If TELLERASettings.ServiceOrderFormsIncludeActivities Then
				dtvActivities = cmd.Retrieve("tellera_RPT_ServiceOrderForm_Activities", "SOID, CategoryDescription, TimeStart", par)
			End If

			rso = New rptServiceOrderForm
			rso.DataSource = dtvData
			rso.SubReportData_UDFs = dtvUDFs
			rso.SubReportData_Comments = dtvComments
			rso.SubReportData_Activities = dtvActivities
			rso.SubReportData_Notes = dtvNotes
			rso.HighlightDays = TELLERAUser.NavigatorServiceOrdersHighlightDays
			rso.DisplayPricing = TELLERAUser.NavigatorServiceOrdersShowPricing
			rso.FooterMessageID = TELLERAUser.NavigatorServiceOrdersFooterID

			' Paper and margins follow only the user's PaperSize; there is no Legal option on this
			' path.
			If TELLERAUser.PaperSize = PaperSize.A4 Then
				mar = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)
				rso.PageSettings.PaperKind = PaperKind.A4
			Else
				mar = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
				rso.PageSettings.PaperKind = PaperKind.Letter
			End If
			rso.PageSettings.Margins = mar

			Dim rpvPrintPreview As New ReportPreviewForm(CType(rso, DataDynamics.ActiveReports.ActiveReport))
			rpvPrintPreview.MdiParent = MdiParent
			rpvPrintPreview.Show()

			par = Nothing

		Catch exp As Exception

			ErrorHandler(exp)

		Finally

			If cmd IsNot Nothing Then cmd.Dispose()
			Cursor = Cursors.Default

		End Try

	End Sub

	''' <summary>
	''' Opens a separate navigator form that handles printing service orders for the current
	''' reservation.
	''' </summary>
	Private Sub PrintServiceOrders()

		Try

			Dim sod As New frmNavigatorPrintServiceOrders(intReservationID)

			sod.MdiParent = MdiParent
			sod.Show()

		Catch exp As Exception

			ErrorHandler(exp)

		End Try

	End Sub

	''' <summary>
	''' Collects the IDs of the selected, non-deleted service order rows into a DataSet named
	''' ServiceOrders. Deleted rows are silently skipped here, whereas ValidateServiceOrders rejects
	''' them.
	''' </summary>
	Private Sub PrintSelectedServiceOrders()

		Try
			Dim dst As DataSet
			Dim row As DataRow

			If gvData.SelectedRowsCount = 0 Then
				Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			End If

			Cursor = Cursors.WaitCursor

			dst = New DataSet("ServiceOrders")
			dst.Tables.Add("Data")
			' The ID column is mapped as an XML attribute, so the DataSet's XML form lists each
			' order as a Data element carrying an ID attribute.
			dst.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

			For Each intRow As Integer In gvData.GetSelectedRows
				If gvData.IsGroupRow(intRow) Then Continue For
				If gvData.IsValidRowHandle(intRow) AndAlso CDbl(gvData.GetRowCellDisplayText(intRow, "Deleted")) = 0 Then
					row = dst.Tables("Data").NewRow
					row("ID") = gvData.GetRowCellDisplayText(intRow, "ID")
					dst.Tables("Data").Rows.Add(row)
				End If
			Next

			Report = ServiceOrdersReport(dst)
			RunReport()

		Catch exp As Exception

			ErrorHandler(exp)

		Finally

			Cursor = Cursors.Default

		End Try

	End Sub

	''' <summary>
	''' Opens the setup worksheet dialog for the full first-to-last booking span of the current
	''' reservation; the last two arguments are 0 and Nothing.
	''' </summary>
	Private Sub PrintSetupWorksheet()

		Try

			Dim rsn As ReservationNode
			Dim sew As SetupWorksheet

			Cursor = Cursors.WaitCursor

			rsn = FindReservation(intReservationID)
			sew = New SetupWorksheet(rsn.ID, rsn.FirstBooking, rsn.LastBooking, 0, Nothing)
			sew.ShowForm(MdiParent)

		Catch exp As Exception

			ErrorHandler(exp)

		Finally

			Cursor = Cursors.Default

		End Try

	End Sub

	''' <summary>
	''' Fetches the reservation's transactions, sorted by currency, date, type and invoice number,
	''' and aborts if there are none. Report and ReportDataSource must both be set before RunReport.
	''' </summary>
	Private Sub PrintTransactionReport()

		Try

			Dim cmd As DataAccessComponent
			Dim par As SqlClient.SqlParameterCollection
			Dim dtv As DataView
			Dim rpt As rptTransactionReport

			Cursor = Cursors.WaitCursor

			cmd = New DataAccessComponent
			par = cmd.ParameterCollection
			par.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
			dtv = cmd.Retrieve("tellera_RES_Reservation_TransactionReport", "CurrencyDescription, Date, Type, InvoiceNo", par)
			cmd.Dispose()
			If dtv.Count = 0 Then Throw New Exception("No data to print.", TELLERAException)
			rpt = New rptTransactionReport
			Report = rpt
			ReportDataSource = dtv
			RunReport()
			par = Nothing

		Catch exp As Exception

			ErrorHandler(exp)

		Finally

			Cursor = Cursors.Default

		End Try

	End Sub

	''' <summary>
	''' With a booking selected, the banquet event order covers that booking's own times. Otherwise
	''' it covers the whole reservation, with 0 as the booking ID.
	''' </summary>
	Private Sub PrintBanquetEventOrder()

		Try
			Dim beo As BanquetEventOrder
			Dim rsn As ReservationNode

			Cursor = Cursors.WaitCursor

			If TypeOf treSelectedNode Is BookingNode Then
				beo = New BanquetEventOrder(intReservationID, CType(treSelectedNode, BookingNode).ID, CType(treSelectedNode, BookingNode).TimeBookingStart, CType(treSelectedNode, BookingNode).TimeBookingEnd, 0, Nothing)
			Else
				rsn = FindReservation(intReservationID)
				beo = New BanquetEventOrder(rsn.ID, 0, rsn.FirstBooking, rsn.LastBooking, 0, Nothing)
			End If
			beo.ShowForm(MdiParent)

		Catch exp As Exception

			ErrorHandler(exp)

		Finally

			Cursor = Cursors.Default

		End Try

	End Sub

#End Region

End Class
