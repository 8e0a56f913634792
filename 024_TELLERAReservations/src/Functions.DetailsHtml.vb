' Builds the HTML details block of a booking confirmation from a DataView of detail rows, and adds
' small helpers for resource images, joined location text and audit date columns. GetDetailsHTML
' appends to the caller's StringBuilder. It writes an optional column header table, then one open
' table, and puts each row into it as a text row, an embedded message block or a four-column
' quantity, price and amount row. Tables are closed and reopened around blocks that need their own
' layout. Row text passes through RemoveHTMLTags, which HTML-encodes it, while MessageHTML is
' inserted unchanged.
Imports System.Drawing
Imports System.Text
Imports System.Web

Imports DocProperties = TELLERA.Common.Globals.Constants.DocumentProperties

Imports TELLERA.Common
Imports TELLERA.Common.Controls.Functions
Imports TELLERA.Common.Globals.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports TELLERA.Reports
Imports TELLERA.Reservations.Constants
Imports TELLERA.Reservations.ElementTypes
Imports TELLERA.Reservations.RFP
Imports TELLERA.Reservations.StatusTypes
Imports TELLERA.Reservations.WordDocument

Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.DataAccess.Functions

Partial Public Class Functions

#Region " Public Methods "

	''' <summary>
	''' GetDetailsHTML
	''' </summary>
	''' <param name="strText"></param>
	''' <param name="intReservationID"></param>
	''' <param name="intTransactionID"></param>
	''' <param name="dvwDetails"></param>
	''' <remarks>This function retrieves the details information to be displayed in booking confirmation email.</remarks>
	Public Shared Sub GetDetailsHTML(ByRef strText As System.Text.StringBuilder, ByVal intReservationID As Integer, ByVal intTransactionID As Integer, ByVal dvwDetails As System.Data.DataView,
															ByVal blnSuppressPricing As Boolean, ByVal blnIncludeDetailHeader As Boolean, ByVal blnEmail As Boolean, ByVal blnUseDevExpressConfirmation As Boolean)
		' Walks every detail row for the transaction, or for the reservation when intTransactionID
		' is 0, and appends HTML to strText. Every branch leaves exactly one table open, which the
		' two appends at the end close. The caller's dvwDetails keeps the last RowFilter set here
		' once the method returns.
		Dim blnBold As Boolean
		Dim strTextAlign As String
		Dim blnItalic As Boolean
		Dim blnUnderline As Boolean
		Dim sngTextWidth As Single
		Dim sngQuantityPriceAmountWidth As Single
		Dim blnIndent As Boolean
		Dim blnPadding As Boolean
		Dim blnRecordType200Found As Boolean
		Dim blnHideSubTotalVisible As Boolean
		Dim intCurrencySymbolID As Integer
		Dim blnMatchingCurrencySymbol As Boolean
		Dim blnAddLine As Boolean
		Dim intIndentValue As Integer
		Dim blnCloseTable As Boolean

		If blnEmail Then
			' Left padding is IndentValue times this value, so IndentValue 2 gives 20px in an
			' email and 30px otherwise.
			intIndentValue = 10
		Else
			intIndentValue = 15
		End If

		' The header is a separate table, so its 60/10/10/10 column widths do not depend on the
		' widths of the detail rows. With pricing suppressed, the Price and Amount headings are
		' empty but their cells remain.
		If blnIncludeDetailHeader Then
			strText.Append("<TABLE style=""width: 100%"">" & vbLf)
			strText.Append("<TBODY>" & vbLf)
			strText.Append("<TR>" & vbLf)
			strText.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 60%;BORDER-BOTTOM: black thin solid;"">" & "Bookings / Details" & "</TD>" & vbLf)
			strText.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: right;width: 10%;BORDER-BOTTOM: black thin solid;"">" & "Quantity" & "</TD>" & vbLf)
			strText.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: right;width: 10%;BORDER-BOTTOM: black thin solid;"">" & IIf(blnSuppressPricing, String.Empty, "Price") & "</TD>" & vbLf)
			strText.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: right;width: 10%;BORDER-BOTTOM: black thin solid;"">" & IIf(blnSuppressPricing, String.Empty, "Amount") & "</TD>" & vbLf)
			strText.Append("</TR>" & vbLf)
			strText.Append("</TBODY>" & vbLf)
			strText.Append("</TABLE>" & vbLf)
		End If

		strText.Append("<TABLE style=""width: 100%"">" & vbLf)
		strText.Append("<TBODY>" & vbLf)

		' Qualification to display "RecordType=980" that includes venue header
		Dim blnRecordType980Found As Boolean
		' A first pass only checks whether any 980 row exists. That decides below whether a 990
		' row may start the currency border logic.
		If intTransactionID <> 0 Then
			dvwDetails.RowFilter = "TransactionID = " & intTransactionID & " AND RecordType = 980"
		Else
			dvwDetails.RowFilter = "ReservationID = " & intReservationID & " AND RecordType = 980"
		End If
		If dvwDetails.Count > 0 Then blnRecordType980Found = True

		' Stop a "Blank Row" being added when the venue header is empty
		If intTransactionID <> 0 Then
			' The filter is reset to all rows for the same ID. This pass renders them in the
			' view's current sort order.
			dvwDetails.RowFilter = "TransactionID = " & intTransactionID
		Else
			dvwDetails.RowFilter = "ReservationID = " & intReservationID
		End If
		For Each dvwRow As DataRowView In dvwDetails
			'changes for margin/padding/fontsize/fontname/alignment/visibility add here fields from hidden dataview
			blnBold = dvwRow("Bold")
			blnItalic = dvwRow("Italic")
			blnUnderline = dvwRow("Underline")
			' since screens are wdifferent from report width, we need to extend the total allowable size
			sngTextWidth = dvwRow("TextWidth")
			blnHideSubTotalVisible = dvwRow("AmountVisible")
			' The flag latches once it is true. It becomes true on the first 980 row, or on the
			' first 990 row when no 980 row exists. Later rows never reset it.
			If Not blnRecordType200Found Then blnRecordType200Found = (CType(dvwRow("RecordType").ToString, Double) = 980 OrElse (CType(dvwRow("RecordType").ToString, Double) = 990 AndAlso Not blnRecordType980Found))
			' ONLY SHOW any values on the first row when the record type 200 is found first
			If blnRecordType200Found Then
				' intCurrencySymbolID starts at 0, so the first non-null currency after the latch
				' counts as a change unless its ID is 0. A null currency counts as matching, and
				' so does an unchanged one.
				If Not IsNull(dvwRow("CurrencySymbolID")) AndAlso intCurrencySymbolID <> dvwRow("CurrencySymbolID") Then
					intCurrencySymbolID = dvwRow("CurrencySymbolID")
					blnMatchingCurrencySymbol = False
				Else
					blnMatchingCurrencySymbol = True
				End If
			End If
			If blnRecordType200Found AndAlso Not blnMatchingCurrencySymbol Then
				' A currency change draws a top border on every cell of this row, separating
				' groups in different currencies.
				blnAddLine = True
			Else
				blnAddLine = False
			End If
			' 5/30/2007 - ADDED FOR NEW DETAILS TEXT VENUE ROW/START NEW CODE
			Select Case dvwRow("RecordType").ToString
				Case 980, 990, 995, 998, 999, 997
					sngTextWidth = 4.5
					strTextAlign = "right" '10/21/11 changed justify to " right" as when export to Excel Justify was affecting the Texts exported
					blnIndent = True
				Case Else
					strTextAlign = "left" '10/21/11 changed justify to " left" as when export to Excel Justify was affecting the Texts exported
					blnIndent = False
			End Select
			' ADDED FOR NEW DETAILS TEXT VENUE ROW/END NEW CODE

			If dvwRow("IndentValue") = 0 Then
				blnPadding = False
			Else
				blnPadding = True
			End If

			' A row counts as text only when it is not indented and has no quantity, price or
			' amount. Otherwise it is rendered as a four-column row, even if only one of the three
			' values is present.
			If blnIndent = False AndAlso Nz(dvwRow("DisplayQuantity"), String.Empty).ToString.Length = 0 _
				AndAlso Nz(dvwRow("DisplayPrice"), String.Empty).ToString.Length = 0 _
				AndAlso Nz(dvwRow("DisplayAmount"), String.Empty).ToString.Length = 0 Then
				' Messages get HTML encoded
				If blnUseDevExpressConfirmation AndAlso (CBool(dvwRow("RecordType") = 800) OrElse CBool(dvwRow("RecordType") = 1000)) Then
					If Nz(dvwRow("MessageHTML"), String.Empty) <> String.Empty Then
						strText.Append("</TBODY>" & vbLf)
						strText.Append("</TABLE>" & vbLf)

						strText.Append("<DIV>")
						' MessageHTML is appended without encoding, so its markup renders as HTML.
						strText.Append(dvwRow("MessageHTML"))
						strText.Append("</DIV>")

						strText.Append("<TABLE style=""width: 100%"">" & vbLf)
						strText.Append("<TBODY>" & vbLf)
					Else
						strText.Append("</TBODY>" & vbLf)
						strText.Append("</TABLE>" & vbLf)

						strText.Append("<TABLE style=""width: 100%"">" & vbLf)
						strText.Append("<TBODY>" & vbLf)
						' Without MessageHTML, each line of DisplayText becomes its own full-width
						' row, inside a table opened and closed just for this message.
						For Each str As String In dvwRow("DisplayText").ToString.Split(vbLf)
							strText.Append("<TR>" & vbLf)
							strText.Append("<TD style=""FONT-SIZE: " & dvwRow("FontSize") & "pt;" & _
								" FONT-FAMILY: " & dvwRow("FontName") & ";" & _
								" TEXT-ALIGN: " & strTextAlign & ";width: 100%"">" & RemoveHTMLTags(str) & "</TD>" & vbLf)
							strText.Append("</TR>" & vbLf)
						Next
						strText.Append("</TBODY>" & vbLf)
						strText.Append("</TABLE>" & vbLf)

						strText.Append("<TABLE style=""width: 100%"">" & vbLf)
						strText.Append("<TBODY>" & vbLf)
					End If
				ElseIf Nz(dvwRow("DisplayText"), String.Empty).ToString.Contains(vbLf) Then
					' Files get split into new rows
					For Each str As String In dvwRow("DisplayText").ToString.Split(vbLf)
						strText.Append("<TR>" & vbLf)
						strText.Append("<TD style=""FONT-SIZE: " & dvwRow("FontSize") & "pt;" & _
							" FONT-FAMILY: " & dvwRow("FontName") & ";" & _
							" TEXT-ALIGN: " & strTextAlign & ";width: " & TrimPercent(Format(((sngTextWidth / 7.5) * 100), "p2")) & ";" &
							IIf(blnPadding, "PADDING-LEFT: " & dvwRow("IndentValue") * intIndentValue & "px;", String.Empty) &
							IIf(blnBold, "FONT-WEIGHT: bold;", String.Empty) &
							IIf(blnItalic, "FONT-STYLE: italic;", String.Empty) &
							IIf(blnUnderline, "text-decoration:underline;", String.Empty) &
							IIf(blnAddLine, "BORDER-TOP: black thin solid;", String.Empty) &
							""">" & RemoveHTMLTags(str) & "</TD>" & vbLf)
						strText.Append("</TR>" & vbLf)
					Next
				Else
					strText.Append("<TR>" & vbLf)
					' Width is TextWidth as a share of 7.5 expressed in percent, for example 4.5
					' gives 60. That number then goes through Format with "p2" and TrimPercent
					' before it is written.
					strText.Append("<TD style=""FONT-SIZE: " & dvwRow("FontSize") & "pt;" &
						" FONT-FAMILY: " & dvwRow("FontName") & ";" &
						" TEXT-ALIGN: " & strTextAlign & ";width: " & TrimPercent(Format(((sngTextWidth / 7.5) * 100), "p2")) & ";" &
						IIf(blnPadding, "PADDING-LEFT: " & dvwRow("IndentValue") * intIndentValue & "px;", String.Empty) &
						IIf(blnBold, "FONT-WEIGHT: bold;", String.Empty) &
						IIf(blnItalic, "FONT-STYLE: italic;", String.Empty) &
						IIf(blnUnderline, "text-decoration:underline;", String.Empty) &
						IIf(blnAddLine, "BORDER-TOP: black thin solid;", String.Empty) &
						""">" & RemoveHTMLTags(dvwRow("DisplayText").ToString) & "</TD>" & vbLf)
					strText.Append("</TR>" & vbLf)
				End If
			Else ' detail rows print
				' width below is (100%-textwidth)/3 for the other 3 columns
				sngQuantityPriceAmountWidth = ((100 - ((sngTextWidth / 7.5) * 100)) / 3)
				' close any existing table for formatting
				If blnEmail OrElse strText.ToString.EndsWith("</TABLE>" & vbLf) Then
					If blnEmail Then
						strText.Append("</TBODY>" & vbLf)
						strText.Append("</TABLE>" & vbLf)
					End If

					strText.Append("<TABLE style=""width: 100%"">" & vbLf)
					strText.Append("<TBODY>" & vbLf)
					blnCloseTable = True
				End If

				strText.Append("<TR>" & vbLf)
				strText.Append("<TD style=""FONT-SIZE: " & dvwRow("FontSize") & "pt;" &
				" FONT-FAMILY: " & dvwRow("FontName") & ";" &
				" TEXT-ALIGN: " & strTextAlign & ";width: " & IIf(blnHideSubTotalVisible, "60%", TrimPercent(Format(((sngTextWidth / 7.5) * 100), "p2"))) & ";" &
				IIf(blnPadding, "PADDING-LEFT: " & dvwRow("IndentValue") * intIndentValue & "px;", String.Empty) &
				IIf(blnBold, "FONT-WEIGHT: bold;", String.Empty) &
				IIf(blnItalic, "FONT-STYLE: italic;", String.Empty) &
				IIf(blnUnderline, "text-decoration:underline;", String.Empty) &
				IIf(blnAddLine, "BORDER-TOP: black thin solid;", String.Empty) &
				""">" & RemoveHTMLTags(dvwRow("DisplayText").ToString) & "</TD>" & vbLf)

				strText.Append("<TD style=""FONT-SIZE: " & dvwRow("FontSize") & "pt;" &
				" FONT-FAMILY: " & dvwRow("FontName") & ";" &
				" TEXT-ALIGN: right;width: " & IIf(blnHideSubTotalVisible, "10%", TrimPercent(Format(sngQuantityPriceAmountWidth, "p2"))) & ";" &
				IIf(blnAddLine, "BORDER-TOP: black thin solid;", String.Empty) &
				""">" & dvwRow("DisplayQuantity").ToString & "</TD>" & vbLf)

				strText.Append("<TD style=""FONT-SIZE: " & dvwRow("FontSize") & "pt;" &
					" FONT-FAMILY: " & dvwRow("FontName") & ";" &
					" TEXT-ALIGN: right;width: " & IIf(blnHideSubTotalVisible, "10%", TrimPercent(Format(sngQuantityPriceAmountWidth, "p2"))) & ";" &
					IIf(blnAddLine, "BORDER-TOP: black thin solid;", String.Empty) &
					""">" & IIf(blnSuppressPricing, String.Empty, dvwRow("DisplayPrice").ToString) & "</TD>" & vbLf)

				strText.Append("<TD style=""FONT-SIZE: " & dvwRow("FontSize") & "pt;" &
					" FONT-FAMILY: " & dvwRow("FontName") & ";" &
					" TEXT-ALIGN: right;width: " & IIf(blnHideSubTotalVisible, "10%", TrimPercent(Format(sngQuantityPriceAmountWidth, "p2"))) & ";" &
					IIf(blnAddLine, "BORDER-TOP: black thin solid;", String.Empty) &
					""">" & IIf(blnSuppressPricing, String.Empty, dvwRow("DisplayAmount").ToString) & "</TD>" & vbLf)

				strText.Append("</TR>" & vbLf)

				' The per-row table is closed here and a new one opened, so the next row or the
				' final close at the end of the method still finds one open table.
				If blnEmail Then
					strText.Append("</TBODY>" & vbLf)
					strText.Append("</TABLE>" & vbLf)

					strText.Append("<TABLE style=""width: 100%"">" & vbLf)
					strText.Append("<TBODY>" & vbLf)
				End If
			End If
		Next

		' Once a detail row has opened its own table, an empty table is closed and reopened here
		' before the final close below.
		If blnCloseTable Then
			strText.Append("</TBODY>" & vbLf)
			strText.Append("</TABLE>" & vbLf)

			strText.Append("<TABLE style=""width: 100%"">" & vbLf)
			strText.Append("<TBODY>" & vbLf)
		End If

		strText.Append("</TBODY>" & vbLf)
		strText.Append("</TABLE>")
	End Sub

	''' <summary>
	''' Does not strip tags. It HTML-encodes the text, so any markup in DisplayText is shown
	''' literally rather than interpreted.
	''' </summary>
	Private Shared Function RemoveHTMLTags(ByVal strValue As String) As String
		Return HttpUtility.HtmlEncode(strValue)
	End Function
	''' <summary>
	''' GetImageFromResource
	''' </summary>
	''' <param name="fileName"></param>
	''' <returns>Image</returns>
	''' <remarks></remarks>
	Public Shared Function GetImageFromResource(ByVal fileName As String) As Image
		' Looks up the named entry in the project resources and returns it as an Image.
		' ResourceManager.GetObject returns Nothing for an unknown name.
		Return My.Resources.ResourceManager.GetObject(fileName)
	End Function

	''' <summary>
	''' GetPAMLocations
	''' </summary>
	''' <param name="intBookingID"></param>
	''' <returns>String</returns>
	''' <remarks></remarks>
	Public Shared Function GetPAMLocations(ByVal intBookingID As Integer) As String
		' Runs the stored procedure for the booking and builds one location string per returned
		' row with PAMRoom.
		Dim dac As New DataAccessComponent
		Dim spc As SqlClient.SqlParameterCollection = dac.ParameterCollection
		Dim lstLocations As New List(Of String)
		Dim strLocations As String = String.Empty

		spc.Add("@BookingID", SqlDbType.Int).Value = intBookingID

		For Each objDRV As DataRowView In dac.Retrieve("tellera_RES_GetPAMLocations", spc)
			' A non-empty TempRoomDescription replaces both the room code and the room description
			' passed to PAMRoom.
			lstLocations.Add(PAMRoom(objDRV("BuildingDescription"),
															objDRV("BuildingCode"),
															IIf(Nz(objDRV("TempRoomDescription"), String.Empty) <> String.Empty, objDRV("TempRoomDescription"), objDRV("RoomCode")),
															IIf(Nz(objDRV("TempRoomDescription"), String.Empty) <> String.Empty, objDRV("TempRoomDescription"), objDRV("RoomDescription"))))
		Next

		' sort in code to avoid unnecesary server load
		lstLocations.Sort()

		For Each strLocation As String In lstLocations
			' The separator goes only between entries. No rows yield an empty string, and one row
			' yields that row's text alone.
			If strLocations <> String.Empty Then
				strLocations &= "; "
			End If
			strLocations &= strLocation
		Next

		' NOTE - reservations.PAMLocations nvarchar(255) NULL
		Return Left(strLocations, 255)
	End Function

	''' <summary>
	''' SetAuditDateValues
	''' </summary>
	''' <param name="dvw"></param>
	''' <remarks></remarks>
	Public Shared Sub SetAuditDateValues(ByRef dvw As DataView)

		' Only these four column names are converted. Name matching in List.Contains is exact and
		' case-sensitive.
		Dim AuditDateColumns As New List(Of String)
		Dim ReplaceColumns As New List(Of String)
		'Audit Date Columns
		AuditDateColumns.Add("Date Added")
		AuditDateColumns.Add("Date Changed")
		AuditDateColumns.Add("Date Deleted")
		AuditDateColumns.Add("Date Cancelled")

		'Only replace columns in the table
		For Each Column As DataColumn In dvw.Table.Columns
			' Columns are collected first, so a view whose table has none of the names skips the
			' row loop entirely.
			If AuditDateColumns.Contains(Column.ColumnName) Then
				ReplaceColumns.Add(Column.ColumnName)
			End If
		Next

		'Go through the data view and replace DateTime Values
		If ReplaceColumns.Count Then
			For Each Row As DataRowView In dvw
				For Each Column As String In ReplaceColumns
					' Null cells are left as they are. Every other value in a matched column is
					' replaced by the result of ConvertAuditDate, written back through the
					' DataRowView.
					If Not IsNull(Row(Column)) Then
						Row(Column) = ConvertAuditDate(Row(Column))
					End If
				Next
			Next
		End If
	End Sub

#End Region

End Class
