' Lays out the booking grid's header for the selected date and view. SetupBook loads holidays for
' the visible span. When the selected date differs from the stored start date, it shifts every
' interval tick, sub-header and header label by that day difference and relabels them for the day,
' week or month view. In the month view it also sizes each month header to the days that month
' covers. It then stores the new start and end dates, either rebuilds or clears the book, and
' applies holidays last.
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions

Partial Public Class Book

	Inherits System.Windows.Forms.UserControl

#Region " Private Variables "

#End Region

#Region " Types "


#End Region

#Region " Enums "

#End Region

#Region " Controls "

#End Region

#Region " Windows Form Designer generated code "

#End Region

#Region " Variables "

#End Region

#Region " Procedures "

	''' <summary>
	''' dteStartDate records the date the header currently shows, so the relabelling block below
	''' runs only when the selected date has moved away from it.
	''' </summary>
	Private Sub SetupBook()

		Dim strPreviousColumnDivision As String
		Dim intDateWidthTotal As Integer
		Dim cntlBook As System.Windows.Forms.Control
		Dim lblBook, lblCurrent, lblPrevious As BookHeaderLabel
		Dim ictBook As BookIntervalTick
		Dim intDaysTotal As Integer
		Dim intMonthCount As Integer
		Dim intTotalWidth As Integer
		Dim blnMonth As Boolean
		Dim blnMonthOverLap As Boolean
		Dim datDate As Date

		strPreviousColumnDivision = CType(BookColumnDivision, String)  'force reload of control array based on time

		Call InitializeBookVariables()
		Call ResetHighlightedBookings()

		datDate = DateOnly(mdtDate.DateSelected)

		' The holiday window starts at the selected date and reaches 2, 7 or 31 days ahead, by
		' view. For a building-ID view it uses the selected building; for any other view type it
		' passes -1 and True instead.
		Select Case intView
			Case BookView.Day
				If mcbBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.ID Then
					dvwHolidays = TELLERA.Common.List.Holidays(mcbBuilding.SelectedValue, datDate, datDate.AddDays(2))
				Else
					dvwHolidays = TELLERA.Common.List.Holidays(-1, datDate, datDate.AddDays(2), True)
				End If
			Case BookView.Week
				If mcbBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.ID Then
					dvwHolidays = TELLERA.Common.List.Holidays(mcbBuilding.SelectedValue, datDate, datDate.AddDays(7))
				Else
					dvwHolidays = TELLERA.Common.List.Holidays(-1, datDate, datDate.AddDays(7), True)
				End If
			Case BookView.Month
				If mcbBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.ID Then
					dvwHolidays = TELLERA.Common.List.Holidays(mcbBuilding.SelectedValue, datDate, datDate.AddDays(31))
				Else
					dvwHolidays = TELLERA.Common.List.Holidays(-1, datDate, datDate.AddDays(31), True)
				End If
		End Select

		' The column division captured above is read again at the end, so this block only moves
		' and relabels existing controls and builds no new grid.
		If dteStartDate <> DateOnly(mdtDate.DateSelected) Then

			lblCurrent = Nothing
			lblPrevious = Nothing

			For Each cntlBook In pnlBookingsHeader.Controls
				If InStr(cntlBook.Name, "lblInterval") Then
					ictBook = DirectCast(cntlBook, BookIntervalTick)
					' Each tick keeps its time of day and moves by whole days. For example, a move
					' from the 10th to the 13th adds 3 days to every tick.
					ictBook.DateTime = DateAdd(DateInterval.Day, DateDiff(DateInterval.Day, dteStartDate, mdtDate.DateSelected), ictBook.DateTime)
					If cntlBook.Name = "lblInterval0" Then
						' lblCurrent is the sub-header met most recently before this tick in the
						' panel's control order, so the book's start time comes from that label's
						' already shifted DateTime.
						dteBookStartTime = lblCurrent.DateTime
					End If
				ElseIf InStr(cntlBook.Name, "lblSubHeader") <> 0 Then
					lblCurrent = DirectCast(cntlBook, BookHeaderLabel)
					lblCurrent.DateTime = DateAdd(DateInterval.Day, DateDiff(DateInterval.Day, dteStartDate, mdtDate.DateSelected), lblCurrent.DateTime)
					If intView = BookView.Month Then
						' In the month view only the noon sub-headers carry text. Names containing
						' "lblSubHeaderDay" get the weekday's first letter and the others get the
						' day number.
						If Hour(lblCurrent.DateTime) = 12 Then
							intDateWidthTotal = lblCurrent.Width
							If InStr(cntlBook.Name, "lblSubHeaderDay") = 0 Then
								lblCurrent.Text = CType(DateAndTime.Day(lblCurrent.DateTime), String)
							Else
								lblCurrent.Text = Mid(Format(lblCurrent.DateTime, "ddd"), 1, 1)
							End If
							intDateWidthTotal = intDateWidthTotal - lblCurrent.Width
							If intDateWidthTotal < 0 Then
								' Half the change in width is taken from Left, which keeps the
								' text centred. For example, a label that shrinks from 30 to 20
								' moves right by 5.
								lblCurrent.Left = lblCurrent.Left - (Math.Abs(intDateWidthTotal) / 2)
							ElseIf intDateWidthTotal > 0 Then
								lblCurrent.Left = lblCurrent.Left + (Math.Abs(intDateWidthTotal) / 2)
							End If
							tipBook.SetToolTip(lblCurrent, Format(lblCurrent.DateTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong))
						End If
					ElseIf cntlBook.Visible Then
						tipBook.SetToolTip(lblCurrent, Format(lblCurrent.DateTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeFull))
					End If
				End If
			Next

			For Each lblBook In alblHeaderLabels
				' Labels cleared earlier hold Nothing and are not shifted.
				If lblBook.DateTime <> Nothing Then
					lblBook.DateTime = DateAdd(DateInterval.Day, DateDiff(DateInterval.Day, dteStartDate, mdtDate.DateSelected), lblBook.DateTime)
				End If
				Select Case intView
					Case BookView.Day
						lblBook.TextAlign = ContentAlignment.MiddleLeft
						lblBook.Text = Format(lblBook.DateTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong)
						tipBook.SetToolTip(lblBook, Format(lblBook.DateTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong))
					Case BookView.Month
						' The label at Left 0 is the first month. It spans the rest of the
						' selected month, e.g. from Jan 20 that is 31 - 20 + 1 = 12 days, plus the
						' side margins.
						If lblBook.Left = 0 Then
							lblBook.DateTime = mdtDate.DateSelected
							lblBook.TextAlign = ContentAlignment.MiddleLeft
							intDaysTotal = Date.DaysInMonth(Year(lblBook.DateTime), Month(lblBook.DateTime)) - DateAndTime.Day(lblBook.DateTime) + 1
							lblBook.Width = (intDaysTotal * BookDayWidth) + BookLeftRightMarginWidth - 2
							intTotalWidth = lblBook.Left + lblBook.Width
						Else
							If Not blnMonthOverLap Then
								' intMonthCount is 1 only for the second label. That label takes
								' the next month, and any later labels are blanked unless overlap
								' handling below reuses them.
								If intMonthCount < 2 Then
									lblBook.DateTime = DateAdd(DateInterval.Month, 1, mdtDate.DateSelected)
									lblBook.TextAlign = ContentAlignment.MiddleLeft
									' The next month fills the rest of 31 days. From Jan 31, 30
									' days remain but February has only 28, so the count is capped
									' at 28 and overlap is flagged.
									intDaysTotal = 31 - intDaysTotal
									If intDaysTotal > Date.DaysInMonth(Year(lblBook.DateTime), Month(lblBook.DateTime)) Then
										intDaysTotal = Date.DaysInMonth(Year(lblBook.DateTime), Month(lblBook.DateTime))
										blnMonthOverLap = True
									End If
									lblBook.TickLabel.Left = intTotalWidth
									lblBook.Left = lblBook.TickLabel.Left + lblBook.TickLabel.Width
									lblBook.Width = (intDaysTotal * BookDayWidth) - 2
									intTotalWidth = lblBook.Left + lblBook.Width
								Else
									lblBook.Text = String.Empty
									lblBook.TextAlign = ContentAlignment.MiddleLeft
									lblBook.DateTime = Nothing
								End If
							End If
							If blnMonth Then
								lblBook.TextAlign = ContentAlignment.MiddleLeft
								lblBook.DateTime = DateAdd(DateInterval.Month, 2, mdtDate.DateSelected)
								intDaysTotal = 31 - intDaysTotal
								lblBook.TickLabel.Left = intTotalWidth
								lblBook.Left = lblBook.TickLabel.Left + lblBook.TickLabel.Width
								lblBook.Width = (intDaysTotal * BookDayWidth)
							ElseIf blnMonthOverLap AndAlso alblHeaderLabels.IndexOf(lblBook) <> alblHeaderLabels.Count - 1 Then
								blnMonth = True
								intDaysTotal = intDaysTotal + Date.DaysInMonth(Year(mdtDate.DateSelected), Month(mdtDate.DateSelected)) - mdtDate.DateSelected.Day + 1
							End If
						End If
						' Only labels that still hold a date get month text and the MonthHeader
						' flag.
						If lblBook.DateTime <> Nothing Then
							lblBook.TextAlign = ContentAlignment.MiddleLeft
							lblBook.Text = Format(lblBook.DateTime, "MMMM") & " " & Year(lblBook.DateTime)
							lblBook.MonthHeader = True
							tipBook.SetToolTip(lblBook, Format(lblBook.DateTime, "MMMM") & " " & Year(lblBook.DateTime))
						End If
					Case BookView.Week
						lblBook.TextAlign = ContentAlignment.MiddleCenter
						lblBook.Text = Format(lblBook.DateTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay)
						tipBook.SetToolTip(lblBook, Format(lblBook.DateTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong))
				End Select
				SetLabelTextToSize(CType(lblBook, System.Windows.Forms.Label))
				intMonthCount = intMonthCount + 1
			Next

			'need a period between the end of month 1 and the start of month 2
			If blnMonthOverLap AndAlso Not blnMonth Then
				' This branch runs when the overlap happened on the last existing header label. A
				' separator and one more header label are then added to the panel and to
				' alblHeaderLabels for the third month.
				lblCurrent = New BookHeaderLabel With {
					.Height = DaySeparatorLabelTop,
					.Width = 2,
					.BorderStyle = BorderStyle.Fixed3D,
					.Left = intTotalWidth
				}
				intTotalWidth = intTotalWidth + lblCurrent.Width
				pnlBookingsHeader.Controls.Add(lblCurrent)
				lblPrevious = New BookHeaderLabel()
				lblPrevious.SetTickLabel(lblCurrent)
				lblPrevious.Height = DaySeparatorLabelTop
				lblPrevious.Name = "lblHeader" & CType(CDbl(Mid(lblBook.Name, "lblHeader".Length + 1, lblBook.Name.Length - "lblHeader".Length)) + 1, String)
				alblHeaderLabels.Add(lblPrevious)
				pnlBookingsHeader.Controls.Add(lblPrevious)
				lblPrevious.DateTime = DateAdd(DateInterval.Month, 2, mdtDate.DateSelected)
				' This gives the days left for the third month, e.g. 31 - 28 - 1 = 2 from Jan 31.
				intDaysTotal = 31 - intDaysTotal - (Date.DaysInMonth(Year(mdtDate.DateSelected), Month(mdtDate.DateSelected)) - mdtDate.DateSelected.Day + 1)
				lblPrevious.Left = lblPrevious.TickLabel.Left + lblPrevious.TickLabel.Width
				lblPrevious.Width = (intDaysTotal * BookDayWidth)
				lblPrevious.Text = Format(lblPrevious.DateTime, "MMMM") & " " & Year(lblPrevious.DateTime)
				lblPrevious.MonthHeader = True
				tipBook.SetToolTip(lblPrevious, Format(lblPrevious.DateTime, "MMMM") & " " & Year(lblPrevious.DateTime))
				SetLabelTextToSize(CType(lblPrevious, System.Windows.Forms.Label))
			End If

			' The end date is 1, 6 or 30 days after the start date, by view.
			dteStartDate = DateOnly(mdtDate.DateSelected)
			Select Case intView
				Case BookView.Day
					dteEndDate = DateAdd(DateInterval.Day, 1, DateOnly(mdtDate.DateSelected))
				Case BookView.Week
					dteEndDate = DateAdd(DateInterval.Day, 6, DateOnly(mdtDate.DateSelected))
				Case BookView.Month
					dteEndDate = DateAdd(DateInterval.Day, 30, DateOnly(mdtDate.DateSelected))
			End Select

			' SetForwardBackDates is skipped when a full reset is pending.
			If Not blnResetBook Then
				SetForwardBackDates()
			End If
		End If

		' A changed column division, a pending reset or a room redraw rebuilds the book. Otherwise
		' the existing grid is only cleared.
		If blnResetBook OrElse strPreviousColumnDivision <> CType(BookColumnDivision, String) OrElse blnRedrawRooms Then
			ResetBook()
		Else
			Call ClearBook()
		End If

		' Holidays are applied after the reset or clear, using the holiday view loaded at the top.
		SetHolidays()

	End Sub

#End Region

End Class
