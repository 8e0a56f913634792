' Fills placeholder tokens in each row's DisplayText of a reservation confirmation or invoice view
' with values taken from the same row, then turns the row's DisplayPrice and DisplayAmount into
' currency text or blanks them. The flag for reprinting an invoice picks one of two passes: the
' reprint pass fills only money tokens, and only when the source column has a value; the normal
' pass fills date, time, percent and money tokens without checking for nulls. Rows are edited in
' place through DataRowView, so the results land in the table behind the view. Any exception is
' passed to the shared error handler, which ends the loop.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports System.Drawing
Imports System.Resources
Imports System.Globalization
Imports System.Windows.Forms
Imports TELLERA.Common.Utils
Imports TELLERA.Outlook
Imports TELLERA.Configuration
Partial Public Class Functions

#Region "Reservation Notifications And confirmations"

#Region "Reservation Confirmation"
    ''' <summary>
    ''' dvw is passed ByRef but is never reassigned; only its rows change. intReservationID controls
    ''' the virtual link token: with 0 that token stays in the text. Each row must have the columns
    ''' read below (DisplayText, DisplayPrice, DisplayAmount, Symbol, TrailingSymbol, RecordType,
    ''' plus Price and Amount when reprinting). A missing column raises an exception.
    ''' </summary>
    Public Shared Sub PrepareConfirmationDetail(ByRef dvw As DataView,
                                                ByVal blnReprintInvoice As Boolean,
                                                ByVal intReservationID As Integer)
        ' The whole loop is in one Try. If a row fails, for example CDbl on text that is not a
        ' number, the rows before it stay changed and the rows after it are skipped.
        Try
            Dim rowView As DataRowView
            ' Tokens are literal text between percent signs. Every Replace below uses start 1 and
            ' count -1, so each occurrence of a token in the text is replaced, not only the first.
            Dim strBookingDate As String = "%BookingDate%"
            Dim strTimeBookingStart As String = "%TimeBookingStart%"
            Dim strTimeBookingEnd As String = "%TimeBookingEnd%"
            Dim strTimeEventStart As String = "%TimeEventStart%"
            Dim strTimeEventEnd As String = "%TimeEventEnd%"
            Dim strStatusDate As String = "%StatusDate%"
            Dim strServiceOrderStartTime As String = "%ServiceOrderStartTime%"
            Dim strServiceOrderEndTime As String = "%ServiceOrderEndTime%"
            Dim strActivityStartTime As String = "%ActivityStartTime%"
            Dim strActivityEndTime As String = "%ActivityEndTime%"
            Dim strReminderDueDate As String = "%ReminderDueDate%"
            Dim strReminderDateCompleted As String = "%ReminderDateCompleted%"
            Dim strTaxRate As String = "%CalculationTaxRate%"
            Dim strDiscountPercent As String = "%DiscountPercent%"
            Dim strDiscount As String = "%ReservationDiscount%"
            Dim strUnitPrice As String = "%UnitPrice%"
            Dim strMinimumCharge As String = "%MinimumCharge%"
            Dim strMaxCharge As String = "%MaxCharge%"
            Dim strFlatAmount As String = "%FlatAmount%"
            Dim strHalfDayPrice As String = "%HalfDayPrice%"
            Dim strFullDayPrice As String = "%FullDayPrice%"
            Dim strVirtualWebLink As String = "%VirtualWebLink%"
            Dim strAllocationPercent As String = "%AllocationPercent%"
            ' Each row is handled on its own: its DisplayText tokens first, then DisplayPrice,
            ' then DisplayAmount. The DisplayAmount test reads DisplayText after the tokens have
            ' been filled.
            For Each rowView In dvw
                'Description
                If Not IsNull(rowView.Item("DisplayText")) Then
                    ' In reprint mode, date, time and percent tokens are left as they are. Only
                    ' the six money tokens are filled, each with the row's currency symbol
                    ' settings.
                    If blnReprintInvoice Then
                        ' InStr returns the 1-based position of the token, or 0 when it is absent.
                        ' A nonzero result counts as True, so the Replace runs only when the token
                        ' is present.
                        If InStr(rowView.Item("DisplayText"), strUnitPrice) Then
                            ' Nz turns a DBNull price into an empty string. The token then stays
                            ' visible in the text, and Format is never called on a null.
                            If Nz(rowView.Item("UnitPrice"), String.Empty).ToString <> String.Empty Then
                                ' CurrencyFormat builds the format pattern from the row's Symbol
                                ' and TrailingSymbol. The same pattern is used for every money
                                ' token and for the price and amount columns below.
                                rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strUnitPrice,
                            Format(rowView.Item("UnitPrice"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                            End If
                        End If
                        If InStr(rowView.Item("DisplayText"), strMinimumCharge) Then
                            If Nz(rowView.Item("MinimumCharge"), String.Empty).ToString <> String.Empty Then
                                rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strMinimumCharge,
                                            Format(rowView.Item("MinimumCharge"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                            End If
                        End If
                        If InStr(rowView.Item("DisplayText"), strMaxCharge) Then
                            If Nz(rowView.Item("MaxCharge"), String.Empty).ToString <> String.Empty Then
                                rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                        strMaxCharge,
                                        Format(rowView.Item("MaxCharge"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                            End If
                        End If
                        If InStr(rowView.Item("DisplayText"), strFlatAmount) Then
                            If Nz(rowView.Item("FlatAmount"), String.Empty).ToString <> String.Empty Then
                                rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                        strFlatAmount,
                                        Format(rowView.Item("FlatAmount"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                            End If
                        End If
                        If InStr(rowView.Item("DisplayText"), strHalfDayPrice) Then
                            If Nz(rowView.Item("HalfDayPrice"), String.Empty).ToString <> String.Empty Then
                                rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                        strHalfDayPrice,
                                        Format(rowView.Item("HalfDayPrice"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                            End If
                        End If
                        If InStr(rowView.Item("DisplayText"), strFullDayPrice) Then
                            If Nz(rowView.Item("FullDayPrice"), String.Empty).ToString <> String.Empty Then
                                rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                        strFullDayPrice,
                                        Format(rowView.Item("FullDayPrice"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                            End If
                        End If
                    Else


                        ' The booking date uses the user's long date format. Status and reminder
                        ' dates below use the short format. Every start and end time uses the
                        ' user's time format.
                        If InStr(rowView.Item("DisplayText"), strBookingDate) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                        strBookingDate,
                        Format(rowView.Item("BookingDate"), TELLERAUser.FormatDateLong), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strTimeBookingStart) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strTimeBookingStart,
                            Format(rowView.Item("TimeBookingStart"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strTimeBookingEnd) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strTimeBookingEnd,
                            Format(rowView.Item("TimeBookingEnd"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strTimeEventStart) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strTimeEventStart,
                            Format(rowView.Item("TimeEventStart"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strTimeEventEnd) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strTimeEventEnd,
                            Format(rowView.Item("TimeEventEnd"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strStatusDate) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strStatusDate,
                            Format(rowView.Item("StatusDate"), TELLERAUser.FormatDateShort), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strReminderDueDate) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strReminderDueDate,
                            Format(rowView.Item("ReminderDueDate"), TELLERAUser.FormatDateShort), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strReminderDateCompleted) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strReminderDateCompleted,
                            Format(rowView.Item("ReminderDateCompleted"), TELLERAUser.FormatDateShort), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strServiceOrderStartTime) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strServiceOrderStartTime,
                            Format(rowView.Item("ServiceOrderStartTime"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strServiceOrderEndTime) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                        strServiceOrderEndTime,
                        Format(rowView.Item("ServiceOrderEndTime"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        ' Unlike the reprint pass, the money tokens in this pass are filled
                        ' without checking the source column for a null value.
                        If InStr(rowView.Item("DisplayText"), strUnitPrice) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strUnitPrice,
                            Format(rowView.Item("UnitPrice"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                        End If
                        ' Percent columns hold fractions. Format "p4" multiplies by 100 and keeps
                        ' four decimals, so 0.125 becomes 12.5000 followed by the culture's
                        ' percent sign. That text is then passed through TrimPercent.
                        If InStr(rowView.Item("DisplayText"), strDiscountPercent) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                strDiscountPercent,
                               TrimPercent(Format(rowView.Item("DiscountPercent"), "p4").ToString), 1, -1)
                        End If
                        ' The ReservationDiscount token is also shown as a percent, not as a
                        ' currency amount.
                        If InStr(rowView.Item("DisplayText"), strDiscount) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                strDiscount,
                                TrimPercent(Format(rowView.Item("ReservationDiscount"), "p4").ToString), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strMinimumCharge) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strMinimumCharge,
                                            Format(rowView.Item("MinimumCharge"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strMaxCharge) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strMaxCharge,
                                            Format(rowView.Item("MaxCharge"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strFlatAmount) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strFlatAmount,
                                            Format(rowView.Item("FlatAmount"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strHalfDayPrice) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strHalfDayPrice,
                                            Format(rowView.Item("HalfDayPrice"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strFullDayPrice) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strFullDayPrice,
                                            Format(rowView.Item("FullDayPrice"), CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol"))), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strActivityStartTime) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strActivityStartTime,
                            Format(rowView.Item("ActivityStartTime"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        If InStr(rowView.Item("DisplayText"), strActivityEndTime) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                            strActivityEndTime,
                            Format(rowView.Item("ActivityEndTime"), TELLERAUser.FormatTime), 1, -1)
                        End If
                        ' The CalculationTaxRate column fills the %CalculationTaxRate% token. The
                        ' token name and the column name are the same, even though the local
                        ' variable is called strTaxRate.
                        If InStr(rowView.Item("DisplayText"), strTaxRate) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strTaxRate,
                                    TrimPercent(Format(rowView.Item("CalculationTaxRate"), "p4").ToString), 1, -1)
                        End If
                        ' AllocationPercent uses the same "p4" and TrimPercent steps as the other
                        ' percent tokens.
                        If InStr(rowView.Item("DisplayText"), strAllocationPercent) Then
                            rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"),
                                    strAllocationPercent, TrimPercent(Format(rowView.Item("AllocationPercent"), "p4").ToString), 1, -1)
                        End If
                    End If


                    ' This step runs in both modes, after the other substitutions. String.Contains
                    ' does an ordinal match. When intReservationID is 0, GetNotificationLink is
                    ' never called and the token stays in the text.
                    If rowView.Item("DisplayText").ToString.Contains(strVirtualWebLink) AndAlso intReservationID <> 0 Then
                        rowView.Item("DisplayText") = Replace(rowView.Item("DisplayText"), strVirtualWebLink, GetNotificationLink(intReservationID), 1, -1)
                    End If
                End If


                ' DisplayPrice is blanked when it is null, empty, or exactly "0.00". The DBNull
                ' test comes first, and OrElse stops there, so the string comparisons never run on
                ' a DBNull value.
                If blnReprintInvoice Then
                    If (rowView.Item("DisplayPrice") Is DBNull.Value) OrElse
                        rowView.Item("DisplayPrice") = "0.00" OrElse
                        rowView.Item("DisplayPrice") = String.Empty Then
                        rowView.Item("DisplayPrice") = String.Empty
                    Else
                        ' In reprint mode the test reads DisplayPrice, but the value shown comes
                        ' from Price. The period is swapped for the current culture's decimal
                        ' separator because CDbl parses using the current culture. For example,
                        ' "12.50" becomes "12,50" under a comma culture and parses as 12.5.
                        rowView.Item("DisplayPrice") = Format(CDbl(rowView.Item("Price").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)),
                            CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol")))

                    End If
                Else
                    If (rowView.Item("DisplayPrice") Is DBNull.Value) OrElse
                        rowView.Item("DisplayPrice") = "0.00" OrElse
                        rowView.Item("DisplayPrice") = String.Empty Then
                        rowView.Item("DisplayPrice") = String.Empty
                    Else
                        ' In the normal pass, DisplayPrice is both the source and the target. It
                        ' must hold plain numeric text with a period before this runs; afterward
                        ' it holds formatted currency text.
                        rowView.Item("DisplayPrice") = Format(CDbl(rowView.Item("DisplayPrice").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)),
                            CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol")))
                    End If

                End If


                ' DisplayAmount is blanked when it is null or empty. A value of "0.00" is also
                ' blanked, except on rows with RecordType 999 or 980, or rows whose DisplayText
                ' equals the confirmation subtotal title. Those rows show a formatted zero, so a
                ' subtotal of "0.00" still prints as a zero amount.
                If blnReprintInvoice Then
                    If (rowView.Item("DisplayAmount") Is DBNull.Value) OrElse
                        rowView.Item("DisplayAmount") = String.Empty OrElse
                       (rowView.Item("DisplayAmount") = "0.00" AndAlso Not rowView.Item("RecordType") = 999 AndAlso
                       Not (rowView.Item("RecordType") = 980 OrElse rowView.Item("DisplayText") = TELLERASettings.ConfirmationSubTotalTitle)) Then

                        rowView.Item("DisplayAmount") = String.Empty
                    Else
                        ' As with the price, reprint mode decides on DisplayAmount but formats the
                        ' Amount column. Amount gets the same decimal separator swap before CDbl.
                        rowView.Item("DisplayAmount") = Format(CDbl(rowView.Item("Amount").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)),
                            CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol")))

                    End If
                Else
                    If (rowView.Item("DisplayAmount") Is DBNull.Value) OrElse
                        rowView.Item("DisplayAmount") = String.Empty OrElse
                        (rowView.Item("DisplayAmount") = "0.00" AndAlso Not rowView.Item("RecordType") = 999 AndAlso
                       Not (rowView.Item("RecordType") = 980 OrElse rowView.Item("DisplayText") = TELLERASettings.ConfirmationSubTotalTitle)) Then

                        rowView.Item("DisplayAmount") = String.Empty
                    Else
                        ' The normal pass overwrites DisplayAmount with its own value formatted as
                        ' currency, using the same culture separator swap as the price.
                        rowView.Item("DisplayAmount") = Format(CDbl(rowView.Item("DisplayAmount").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)),
                           CurrencyFormat(rowView.Item("Symbol"), rowView.Item("TrailingSymbol")))

                    End If
                End If


            Next


        Catch ex As Exception
            ' The exception is handed to the shared handler and is not thrown again, so the caller
            ' gets no sign that the rows were only partly formatted.
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region


#End Region

End Class
