' Turns one browse field's chosen operator and values into two results kept on the BrowseField's
' own state: a readable description in strDescription, built from strLevel, strFieldName and a
' value text, and a SQL condition in strFilterSQL, built around strTableFieldFilter. SetFilter
' first stores the operator and values and derives display text for money and percent values. It
' then sets Where or Having on Me.Filter and branches on the operator, and within each operator on
' whether the field is numeric, time, date, list, text or user-defined. User-defined fields
' replace the generic SQL with conditions on an aliased value table picked by intUDFCount and
' intUDFID. Transaction-date filters also copy their bounds to objFilter, Filter.CheckOrFields
' runs last on the finished field, and ToSqlNumber renders numbers culture-neutrally for the SQL
' text.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.JoinCriteriaCollection
Imports System.Globalization

Partial Public MustInherit Class BrowseField

#Region " Methods "

    ''' <summary>
    ''' strDescription is restarted on every call, while strFilterSQL is overwritten only by
    ''' whichever operator case matches. A non-empty strValue1Description is used as the display
    ''' text exactly as given, and the money and percent formatting below is then skipped. Value2 is
    ''' read only by the Between operator, by the month-year field and by the transaction-date copy
    ''' for Between. When Value1 is Nothing and the operator is neither IsEmpty nor IsNotEmpty, the
    ''' description and SQL are still built, but Filter.Where and Filter.Having are left untouched.
    ''' </summary>
    Public Sub SetFilter(ByVal intFilterOperator As TELLERA.Common.Constants.BrowseOperator, ByVal Value1 As Object, ByVal Value2 As Object, ByVal strValue1Description As String)

        ' Text supplied by the caller takes priority; the formatting block below fills this in
        ' only when it is empty.
        strValueDescription = strValue1Description

        intOperator = intFilterOperator
        ' objValue1 and objValue2 are the working copies that every later branch reads. The
        ' formatting steps may replace a lone decimal separator in them with 0, while the
        ' parameter Value1 itself stays as passed and is what the Where/Having test checks.
        objValue1 = Nz(Value1, Nothing)
        objValue2 = Nz(Value2, Nothing)

        ' This is the description prefix: a level "Level1" and field "Amount" give "Level1:
        ' Amount", and each operator case then appends wording such as " equals 'x'".
        strDescription = strLevel & ": " & strFieldName

        ' Holds the user-defined value table name chosen in the EqualTo and DoesNotEqual cases. A
        ' field type not listed there leaves it at this starting value.
        Dim strTempUDFTableName As String = String.Empty
        ' Only money and percent fields get formatted display text here; every other field type
        ' shows objValue1 as it stands.
        If strValueDescription = String.Empty Then
            ' Money values are shown through CurrencyFormat, built from the configured symbol and
            ' trailing-symbol setting, when a single currency is configured. Otherwise they are
            ' shown as a plain two-decimal number.
            If blnIsMoney Then
                If Variables.TELLERASettings.SingleCurrency Then
                    ' IsNumeric accepts text such as "12.5" in the current culture, so CDbl can
                    ' convert it. The formatted amount is used only for display, and objValue1
                    ' keeps its original value for the SQL.
                    If IsNumeric(objValue1) Then
                        strValueDescription = Format(CDbl(objValue1), CurrencyFormat(Variables.TELLERASettings.CurrencySymbol, CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)))
                    Else
                        ' A value made only of the culture's decimal separator ("." under en-US,
                        ' "," under de-DE) counts as zero. The display shows a formatted 0, and
                        ' objValue1 becomes 0 so that ToSqlNumber later receives a number instead
                        ' of a bare separator that CDec cannot convert.
                        If objValue1 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                            strValueDescription = Format(0, CurrencyFormat(Variables.TELLERASettings.CurrencySymbol, CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)))
                            objValue1 = 0
                        Else
                            ' Any other non-numeric text is shown unchanged.
                            strValueDescription = objValue1
                        End If
                    End If
                Else
                    If IsNumeric(objValue1) Then
                        ' "n2" adds group separators and two decimals, so 1234.5 is shown as
                        ' "1,234.50" under en-US.
                        strValueDescription = Format(CDbl(objValue1), "n2")
                    Else
                        ' Same lone-separator rule as in the single-currency branch: the display
                        ' shows 0.00 and objValue1 is reset to 0.
                        If objValue1 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                            strValueDescription = Format(0, "n2")
                            objValue1 = 0
                        Else
                            strValueDescription = objValue1
                        End If
                    End If
                End If
            ElseIf blnIsPercent Then
                If IsNumeric(objValue1) Then
                    ' "p4" multiplies by 100 and keeps four decimals, so 0.125 becomes 12.5000
                    ' with the culture's percent sign before TrimPercent receives it.
                    strValueDescription = TrimPercent(Format(CDbl(objValue1), "p4"))
                Else
                    ' Unlike the money branch, an empty string also counts as zero here; both
                    ' cases show the formatted zero and set objValue1 to 0.
                    If objValue1 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator OrElse objValue1 = String.Empty Then
                        strValueDescription = TrimPercent(Format(0, "p4"))
                        objValue1 = 0
                    Else
                        strValueDescription = objValue1
                    End If
                End If
            Else
                ' Other field types show the raw value, converted to text by the implicit string
                ' assignment.
                strValueDescription = objValue1
            End If
        End If

        ' Where or Having is chosen only when there is a value to compare or the operator needs
        ' none. Both flags are only ever set to True in this method and never cleared, so a flag
        ' set by an earlier call stays set.
        If Value1 IsNot Nothing OrElse intOperator = TELLERA.Common.Constants.BrowseOperator.IsEmpty OrElse intOperator = TELLERA.Common.Constants.BrowseOperator.IsNotEmpty Then

            ' Each time and duration field type listed below sets Filter.Having instead of
            ' Filter.Where. A new time or duration field type must be added to this list, or it
            ' falls through to the Where default.
            Select Case intField
                Case TELLERA.Common.Constants.BrowseFieldType.TimeScheduled _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalStartToEndTime _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalSetupToTeardownTime _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalTransactionsTime _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalMeetingTime _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalEventTime _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalSetupTime _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalTeardownTime _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeOpeningTime _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeStartTime _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeEndTime _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeClosingTime _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeTransactionStartTime _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeTransactionEndTime _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeTransactionStartTimeFiscalYear _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeTransactionEndTimeFiscalYear _
                    , TELLERA.Common.Constants.BrowseFieldType.TimeTransactionEndTimeFiscalQuarter _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalActualOccupancy _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationBTTBActualOccupancy _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationActualOccupancy _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationTotalTimeInUseByOthers _
                    , TELLERA.Common.Constants.BrowseFieldType.DurationBTTBTimeInUseByOthers
                    ' dont use where
                    Me.Filter.Having = True
                ' The month-year field sets Where, which gives the same result as the default
                ' case.
                Case TELLERA.Common.Constants.BrowseFieldType.DateMonthYear
                    Me.Filter.Where = True
                Case Else
                    Me.Filter.Where = True
            End Select

        End If

        ' Each operator case appends its own wording to strDescription and assigns strFilterSQL.
        ' An operator not listed here leaves strFilterSQL as it was, while strDescription keeps
        ' only its prefix.
        Select Case intOperator
            Case TELLERA.Common.Constants.BrowseOperator.EqualTo
                ' Numeric fields compare against an unquoted, culture-neutral number, so 1234.5
                ' yields "<field> = 1234.5 ". Non-numeric values are shown in quotes in the
                ' description.
                If blnIsNumeric Then
                    strDescription += " equals " & strValueDescription
                    strFilterSQL = strTableFieldFilter & " = " & ToSqlNumber(objValue1) & " "
                Else
                    strDescription += " equals '" & strValueDescription & "'"
                    If intFieldDataType = FieldDataType.Time Then
                        ' For time fields the value is cast to Date and written as a quoted
                        ' literal from GetUSDateTimeSQL. It is compared against the column
                        ' expression returned by TimeFieldOnly.
                        strFilterSQL = TimeFieldOnly(strTableFieldFilter) & " = '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    ElseIf intField = TELLERA.Common.Constants.BrowseFieldType.DateDayOfWeek Then
                        ' Day-of-week values are compared as quoted text. Doubling each single
                        ' quote keeps a value such as it's inside the SQL literal as it''s.
                        strFilterSQL = DateDayOfWeek(strTableFieldFilter) & " = '" & Replace$(CStr(objValue1), "'", "''") & "' "
                    ElseIf intField = TELLERA.Common.Constants.BrowseFieldType.DateMonthYear Then
                        ' Month-year takes objValue1 as the month and objValue2 as the year, for
                        ' example MONTH(col) = '3' AND YEAR(col) = '<year>', so both values must
                        ' be set. SQL Server converts the quoted digits to int to compare them
                        ' with MONTH and YEAR.
                        strFilterSQL = "MONTH(" & strTableFieldFilter & ") = '" & Replace$(CStr(objValue1), "'", "''") & "' AND YEAR(" & strTableFieldFilter & ") = '" & Replace$(CStr(objValue2), "'", "''") & "' "
                    ElseIf intFieldDataType = FieldDataType.Date OrElse blnIsDate _
                                OrElse (intFieldDataType = FieldDataType.DateTime AndAlso Not blnDateAndTime) Then
                        ' This point is reached for Date fields, any field flagged blnIsDate, and
                        ' DateTime fields without blnDateAndTime. With blnDateAndTime set, BETWEEN
                        ' with the same value at both ends matches only that exact instant.
                        If blnDateAndTime Then
                            strFilterSQL = strTableFieldFilter & " BETWEEN '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' AND '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                        Else
                            ' Otherwise the day is matched as a window. DATEADD(mi, 1439, ...)
                            ' adds 23 hours 59 minutes, so a value at midnight covers 00:00
                            ' through 23:59 of that day.
                            strFilterSQL = strTableFieldFilter & " BETWEEN '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' AND DATEADD(mi, 1439 , '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "') "
                        End If
                    Else

                        ' List fields hold numeric codes and are compared unquoted; free-text
                        ' fields fall to the N'...' literal below.
                        If blnList Then
                            If intField = TELLERA.Common.Constants.BrowseFieldType.TransactionInvoiced Then
                                ' For the invoiced field, the SQL depends on the chosen code.
                                ' Below -100, a row must also have a non-blank InvoiceNo, with
                                ' ISNULL turning a missing number into an empty string. The query
                                ' must join tblTransaction, and tblTransactionType for the other
                                ' form, for these references to resolve.
                                If objValue1 < -100 Then
                                    strFilterSQL = strTableFieldFilter & " = " & ToSqlNumber(objValue1) & " AND LEN(ISNULL(tblTransaction.InvoiceNo, '')) <> 0 "
                                Else
                                    ' The CASE yields the InvoiceNo length only for rows whose
                                    ' TransactionType is -84, and 0 for all others. Rows of that
                                    ' type must therefore have a blank invoice number, while other
                                    ' rows pass on the code test alone. For example, code -50 on a
                                    ' type -84 row with InvoiceNo 'A1' gives length 2 and is
                                    ' excluded.
                                    strFilterSQL = strTableFieldFilter & " = " & ToSqlNumber(objValue1) & " AND CASE tblTransactionType.TransactionType WHEN -84 THEN LEN(ISNULL(tblTransaction.InvoiceNo, '')) ELSE 0 END = 0 "
                                End If
                            ElseIf intField = TELLERA.Common.Constants.BrowseFieldType.InvoiceApproved AndAlso objValue1 <> 0 Then
                                ' Any non-zero approval value collapses to "<> 0", so 1 and -1
                                ' select the same rows; a zero value takes the plain equality
                                ' below.
                                strFilterSQL = strTableFieldFilter & " <> 0 "
                            Else
                                strFilterSQL = strTableFieldFilter & " = " & ToSqlNumber(objValue1) & " "
                            End If
                        Else

                            ' The N prefix makes the literal Unicode, so characters outside the
                            ' server's code page reach an NVARCHAR column intact.
                            strFilterSQL = strTableFieldFilter & " = N'" & Replace$(CStr(objValue1), "'", "''") & "' "
                        End If

                    End If

                End If

                ' For user-defined fields, the SQL built above is discarded. GetUDFFilterEquals
                ' replaces strFilterSQL, receiving the value table chosen from the field type,
                ' while the description text is kept.
                If blnUDF Then
                    Select Case intField
                        ' The default and custom transaction types share one value table; every
                        ' other user-defined field type has its own.
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction, TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            strTempUDFTableName = "tblUserDefinedField"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strTempUDFTableName = "tblUserDefinedFieldGroup"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strTempUDFTableName = "tblUserDefinedFieldSO"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strTempUDFTableName = "tblUserDefinedFieldRoom"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strTempUDFTableName = "tblUserDefinedFieldBuilding"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strTempUDFTableName = "tblUserDefinedFieldCourse"

                    End Select

                    strFilterSQL = GetUDFFilterEquals(strTempUDFTableName)
                End If
            ' Mirrors EqualTo with negated comparisons; the description and each SQL form follow
            ' the same branch order.
            Case TELLERA.Common.Constants.BrowseOperator.DoesNotEqual
                If blnIsNumeric Then
                    strDescription += " does not equal " & strValueDescription
                    strFilterSQL = strTableFieldFilter & " <> " & ToSqlNumber(objValue1) & " "
                Else
                    strDescription += " does not equal '" & strValueDescription & "'"
                    If intFieldDataType = FieldDataType.Time Then
                        strFilterSQL = TimeFieldOnly(strTableFieldFilter) & " <> '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    ElseIf intField = TELLERA.Common.Constants.BrowseFieldType.DateDayOfWeek Then
                        strFilterSQL = DateDayOfWeek(strTableFieldFilter) & " <> '" & Replace$(CStr(objValue1), "'", "''") & "' "
                    ElseIf intField = TELLERA.Common.Constants.BrowseFieldType.DateMonthYear Then
                        ' NOT wraps both tests, so a row is excluded only when both the month and
                        ' the year match; the same month in another year still passes.
                        strFilterSQL = "NOT (MONTH(" & strTableFieldFilter & ") = '" & Replace$(CStr(objValue1), "'", "''") & "' AND YEAR(" & strTableFieldFilter & ") = '" & Replace$(CStr(objValue2), "'", "''") & "') "
                    ElseIf intFieldDataType = FieldDataType.Date OrElse blnIsDate _
                                OrElse (intFieldDataType = FieldDataType.DateTime AndAlso Not blnDateAndTime) Then
                        If blnDateAndTime Then
                            ' NOT BETWEEN with the same value twice excludes only that exact
                            ' instant.
                            strFilterSQL = strTableFieldFilter & " NOT BETWEEN '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' AND '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                        Else
                            ' Excludes the whole window from the value to 23 hours 59 minutes
                            ' later, which is the full day when the value falls at midnight.
                            strFilterSQL = strTableFieldFilter & " NOT BETWEEN '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' AND DATEADD(mi, 1439 , '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "') "
                        End If
                    Else

                        If blnList Then
                            If intField = TELLERA.Common.Constants.BrowseFieldType.TransactionInvoiced Then
                                If objValue1 < -100 Then
                                    ' This negates the equality form: a row passes when its code
                                    ' differs or when it lacks an invoice number. The parentheses
                                    ' keep the OR grouped when this text is combined with other
                                    ' conditions.
                                    strFilterSQL = "(" & strTableFieldFilter & " <> " & ToSqlNumber(objValue1) & " OR LEN(ISNULL(tblTransaction.InvoiceNo, '')) = 0) "
                                Else
                                    ' This negates the CASE form: a row passes if its code
                                    ' differs, or if it is a type -84 row with a non-blank invoice
                                    ' number.
                                    strFilterSQL = "(" & strTableFieldFilter & " <> " & ToSqlNumber(objValue1) & " OR CASE tblTransactionType.TransactionType WHEN -84 THEN LEN(ISNULL(tblTransaction.InvoiceNo, '')) ELSE 0 END <> 0) "
                                End If
                            Else
                                ' Every other list field, including InvoiceApproved, compares
                                ' against the exact code.
                                strFilterSQL = strTableFieldFilter & " <> " & ToSqlNumber(objValue1) & " "
                            End If
                        Else
                            ' As in EqualTo, free text is compared as a Unicode literal with
                            ' doubled single quotes.
                            strFilterSQL = strTableFieldFilter & " <> N'" & Replace$(CStr(objValue1), "'", "''") & "' "
                        End If

                    End If

                End If

                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction,
                             TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            strTempUDFTableName = "tblUserDefinedField"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strTempUDFTableName = "tblUserDefinedFieldGroup"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strTempUDFTableName = "tblUserDefinedFieldSO"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strTempUDFTableName = "tblUserDefinedFieldRoom"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strTempUDFTableName = "tblUserDefinedFieldBuilding"
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strTempUDFTableName = "tblUserDefinedFieldCourse"

                    End Select

                    ' As in EqualTo, the generic SQL is replaced entirely, here by
                    ' GetUDFFilterDoesNotEqual, using the table chosen just above.
                    strFilterSQL = GetUDFFilterDoesNotEqual(strTempUDFTableName)
                End If

            Case TELLERA.Common.Constants.BrowseOperator.EqualsTemplateType
                ' This is a prefix match: the description shows the value followed by *, and the
                ' SQL turns each * into % and appends %, so "Conf*Hall" becomes LIKE
                ' N'Conf%Hall%'.
                strDescription += " like '" & strValueDescription & "*'"
                ' The two replacements touch different characters, so their order does not change
                ' the result. A value with no asterisk, such as "Ab", still matches anything
                ' starting with Ab.
                strFilterSQL = strTableFieldFilter & " LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%' "
                If blnUDF Then

                    ' Each condition targets this field's aliased value table, so intUDFCount 2
                    ' gives tblUserDefinedField2. It is restricted to UDFTypeID = intUDFID so only
                    ' this field's row is tested, and FieldValue is cast to NVARCHAR(MAX) to
                    ' compare as text. A field type not listed keeps the generic SQL above.
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction, TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                    End Select

                End If
            Case TELLERA.Common.Constants.BrowseOperator.DoesNotEqualTemplateType
                ' Negated prefix match, using the same * to % handling and trailing % as the like
                ' case.
                strDescription += " not like '" & strValueDescription & "*'"
                ' A NULL column makes NOT LIKE evaluate to unknown in SQL, so rows with no value
                ' are not returned by this condition.
                strFilterSQL = strTableFieldFilter & " NOT LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%' "

                If blnUDF Then

                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction, TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' The UDFTypeID test stays positive, so only rows of this field type
                            ' whose text does not start with the value pass.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) NOT LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) NOT LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) NOT LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) NOT LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) NOT LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) NOT LIKE N'" & Replace$(Replace$(CStr(objValue1), "*", "%"), "'", "''") & "%') "
                    End Select

                End If

            Case TELLERA.Common.Constants.BrowseOperator.GreaterThan
                If blnIsNumeric Then
                    strDescription += " greater than " & strValueDescription
                    ' Numeric comparison uses the culture-neutral text from ToSqlNumber, the same
                    ' as in the other numeric cases.
                    strFilterSQL = strTableFieldFilter & " > " & ToSqlNumber(objValue1) & " "
                Else
                    strDescription += " greater than '" & strValueDescription & "'"
                    If intFieldDataType = FieldDataType.Time Then
                        ' Time fields compare the TimeFieldOnly expression against the quoted
                        ' date-time literal.
                        strFilterSQL = TimeFieldOnly(strTableFieldFilter) & " > '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    ElseIf intFieldDataType = FieldDataType.Date OrElse blnIsDate _
                                OrElse (intFieldDataType = FieldDataType.DateTime AndAlso Not blnDateAndTime) Then
                        If blnDateAndTime Then
                            ' With blnDateAndTime set, the chosen instant itself is the bound.
                            strFilterSQL = strTableFieldFilter & " > '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                        Else
                            ' Without a time part, the bound is pushed 23 hours 59 minutes on, so
                            ' rows up to 23:59 of the chosen day are excluded when the value falls
                            ' at midnight.
                            strFilterSQL = strTableFieldFilter & " > DATEADD(mi, 1439, '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "') "
                        End If
                    Else
                        ' Other non-numeric values compare as quoted text without the N prefix, so
                        ' the ordering follows the column's collation.
                        strFilterSQL = strTableFieldFilter & " > '" & Replace$(CStr(objValue1), "'", "''") & "' "
                    End If
                End If

                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction, TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' User-defined values compare as text, so ordering is character by
                            ' character: '10' sorts before '9', and numeric meaning is not used.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) > '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) > '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) > '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) > '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) > '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) > '" & Replace$(CStr(objValue1), "'", "''") & "') "
                    End Select
                End If
            Case TELLERA.Common.Constants.BrowseOperator.GreaterThanOrEqualTo
                If blnIsNumeric Then
                    strDescription += " greater than or equal to " & strValueDescription
                    ' Same numeric pattern as greater-than, with an inclusive bound.
                    strFilterSQL = strTableFieldFilter & " >= " & ToSqlNumber(objValue1) & " "
                Else
                    strDescription += " greater than or equal to '" & strValueDescription & "'"
                    If intFieldDataType = FieldDataType.Time Then
                        strFilterSQL = TimeFieldOnly(strTableFieldFilter) & " >= '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    ElseIf intFieldDataType = FieldDataType.Date OrElse blnIsDate _
                                OrElse (intFieldDataType = FieldDataType.DateTime AndAlso Not blnDateAndTime) Then
                        ' With or without blnDateAndTime, the value itself is the lower bound, so
                        ' a midnight value includes its whole day.
                        strFilterSQL = strTableFieldFilter & " >= '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    Else
                        strFilterSQL = strTableFieldFilter & " >= '" & Replace$(CStr(objValue1), "'", "''") & "' "
                    End If
                End If

                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction, TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' Inclusive text comparison on this field's value row, following the
                            ' same aliasing and UDFTypeID rule as the other user-defined cases.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) >= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) >= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) >= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) >= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) >= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) >= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                    End Select
                End If
            Case TELLERA.Common.Constants.BrowseOperator.LessThan
                If blnIsNumeric Then
                    strDescription += " less than " & strValueDescription
                    ' Strictly below the unquoted culture-neutral number.
                    strFilterSQL = strTableFieldFilter & " < " & ToSqlNumber(objValue1) & " "
                Else
                    strDescription += " less than '" & strValueDescription & "'"
                    If intFieldDataType = FieldDataType.Time Then
                        strFilterSQL = TimeFieldOnly(strTableFieldFilter) & " < '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    ElseIf intFieldDataType = FieldDataType.Date OrElse blnIsDate _
                                OrElse (intFieldDataType = FieldDataType.DateTime AndAlso Not blnDateAndTime) Then
                        ' Strictly before the value, so with a midnight value the chosen day
                        ' itself is excluded.
                        strFilterSQL = strTableFieldFilter & " < '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    Else
                        strFilterSQL = strTableFieldFilter & " < '" & Replace$(CStr(objValue1), "'", "''") & "' "
                    End If
                End If

                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction, TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' Text ordering again applies, so a stored '10' counts as less than
                            ' '9'.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) < '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) < '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) < '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) < '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) < '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) < '" & Replace$(CStr(objValue1), "'", "''") & "') "
                    End Select
                End If
            Case TELLERA.Common.Constants.BrowseOperator.LessThanOrEqualTo
                If blnIsNumeric Then
                    strDescription += " less than or equal to " & strValueDescription
                    ' Inclusive numeric upper bound.
                    strFilterSQL = strTableFieldFilter & " <= " & ToSqlNumber(objValue1) & " "
                Else
                    strDescription += " less than or equal to '" & strValueDescription & "'"
                    If intFieldDataType = FieldDataType.Time Then
                        strFilterSQL = TimeFieldOnly(strTableFieldFilter) & " <= '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                    ElseIf intFieldDataType = FieldDataType.Date OrElse blnIsDate _
                                OrElse (intFieldDataType = FieldDataType.DateTime AndAlso Not blnDateAndTime) Then
                        If blnDateAndTime Then
                            ' The bound is the chosen date and time.
                            strFilterSQL = strTableFieldFilter & " <= '" & GetUSDateTimeSQL(CType(objValue1, Date)) & "' "
                        Else
                            ' Without a time part, the value is passed through DateOnly before
                            ' 1439 minutes are added, so rows up to 23:59 of that day are
                            ' included.
                            strFilterSQL = strTableFieldFilter & " <= DATEADD(mi, 1439, '" & GetUSDateTimeSQL(DateOnly(CType(objValue1, Date))) & "') "
                        End If
                    Else
                        ' Text columns use an inclusive quoted comparison with doubled single
                        ' quotes.
                        strFilterSQL = strTableFieldFilter & " <= '" & Replace$(CStr(objValue1), "'", "''") & "' "
                    End If
                End If

                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction,
                             TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' Inclusive text comparison on this field's value row.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) <= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) <= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) <= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) <= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) <= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) <= '" & Replace$(CStr(objValue1), "'", "''") & "') "
                    End Select
                End If
            Case TELLERA.Common.Constants.BrowseOperator.Between
                If blnIsNumeric Then
                    ' Money bounds get formatted display text; the SQL below still uses the raw or
                    ' zeroed objValue1 and objValue2.
                    If blnIsMoney Then
                        Dim objFormattedValue1 As Object = Nothing
                        Dim objFormattedValue2 As Object = Nothing
                        ' Uses the same two formats as a single money value: currency formatting
                        ' when a single currency is configured, "n2" otherwise. For example,
                        ' bounds 5 and 12.5 show as 5.00 and 12.50 under "n2".
                        If Variables.TELLERASettings.SingleCurrency Then
                            If Not IsNumeric(objValue1) Then
                                If objValue1 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                                    objFormattedValue1 = Format(0,
                                                CurrencyFormat(Variables.TELLERASettings.CurrencySymbol,
                                                               CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)))
                                    objValue1 = 0
                                End If
                            Else
                                objFormattedValue1 = Format(CDbl(objValue1),
                                            CurrencyFormat(Variables.TELLERASettings.CurrencySymbol,
                                                           CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)))
                            End If

                            If Not IsNumeric(objValue2) Then
                                If objValue2 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                                    objFormattedValue2 = Format(0,
                                                CurrencyFormat(Variables.TELLERASettings.CurrencySymbol,
                                                               CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)))
                                    objValue2 = 0
                                End If
                            Else
                                objFormattedValue2 = Format(CDbl(objValue2),
                                            CurrencyFormat(Variables.TELLERASettings.CurrencySymbol,
                                                           CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)))
                            End If
                        Else
                            If Not IsNumeric(objValue1) Then
                                If objValue1 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                                    objFormattedValue1 = Format(0, "n2")
                                    objValue1 = 0
                                End If
                            Else
                                objFormattedValue1 = Format(CDbl(objValue1), "n2")
                            End If

                            If Not IsNumeric(objValue2) Then
                                If objValue2 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                                    objFormattedValue2 = Format(0, "n2")
                                    objValue2 = 0
                                End If
                            Else
                                objFormattedValue2 = Format(CDbl(objValue2), "n2")
                            End If
                        End If
                        ' objFormattedValue1 and objFormattedValue2 stay Nothing when a value is neither numeric nor a lone
                        ' separator, and they then add nothing to the description. The
                        ' separator-to-zero step from the description block only covered
                        ' objValue1, so both values are normalised again here before
                        ' ToSqlNumber reads them.
                        strDescription += " between " & objFormattedValue1 & " and " & objFormattedValue2 & " "
                    ElseIf blnIsPercent Then
                        ' Only the upper bound is normalised here. objValue1 had a lone separator
                        ' or empty text turned into 0 in the description block, but only when no
                        ' caller description was supplied.
                        If Not IsNumeric(objValue2) AndAlso (objValue2 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator OrElse objValue2 = String.Empty) Then
                            objValue2 = 0
                        End If
                        ' The formatted "p4" text is used only when both bounds are numeric;
                        ' otherwise the raw values go into the description.
                        If IsNumeric(objValue1) AndAlso IsNumeric(objValue2) Then
                            Dim objFormattedValue1 As Object = Nothing
                            Dim objFormattedValue2 As Object = Nothing
                            If Not IsNumeric(objValue1) Then
                                If objValue1 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                                    objFormattedValue1 = Format(0, "p4")
                                End If
                            ElseIf IsNumeric(objValue1) Then
                                ' For example, 0.05 shows as 5.0000 with the percent sign.
                                objFormattedValue1 = Format(CDbl(objValue1), "p4")
                            End If

                            If Not IsNumeric(objValue2) Then
                                If objValue2 = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                                    objFormattedValue2 = Format(0, "p4")
                                End If
                            ElseIf IsNumeric(objValue2) Then
                                objFormattedValue2 = Format(CDbl(objValue2), "p4")
                            End If
                            strDescription += " between " & objFormattedValue1 & " and " & objFormattedValue2 & " "
                        Else
                            strDescription += " between " & objValue1 & " and " & objValue2
                        End If
                    Else
                        ' Plain numeric fields show both bounds unformatted.
                        strDescription += " between " & objValue1 & " and " & objValue2
                    End If
                    ' Both bounds go through ToSqlNumber, so 5 and 10 give BETWEEN 5 AND 10. SQL
                    ' BETWEEN is inclusive and returns nothing when the first bound exceeds the
                    ' second, so objValue1 must hold the lower bound.
                    strFilterSQL = strTableFieldFilter & " BETWEEN " & ToSqlNumber(objValue1) & " AND " & ToSqlNumber(objValue2) & " "
                Else
                    ' Non-numeric fields describe the raw objValue1 and objValue2, not
                    ' strValueDescription.
                    strDescription += " between '" & objValue1 & "' and '" & objValue2 & "'"
                    If intFieldDataType = FieldDataType.Time Then
                        ' Both time bounds are cast to Date and compared against the TimeFieldOnly
                        ' expression, inclusive at both ends.
                        strFilterSQL = TimeFieldOnly(strTableFieldFilter) & " BETWEEN '" _
                                    & GetUSDateTimeSQL(CType(objValue1, Date)) _
                                    & "' AND '" & GetUSDateTimeSQL(CType(objValue2, Date)) & "' "
                    ElseIf intFieldDataType = FieldDataType.Date OrElse blnIsDate _
                                OrElse (intFieldDataType = FieldDataType.DateTime AndAlso Not blnDateAndTime) Then
                        If blnDateAndTime Then
                            ' With blnDateAndTime set, the two chosen instants are the exact
                            ' inclusive ends.
                            strFilterSQL = strTableFieldFilter & " BETWEEN '" _
                                        & GetUSDateTimeSQL(CType(objValue1, Date)) _
                                        & "' AND '" & GetUSDateTimeSQL(CType(objValue2, Date)) & "' "
                        Else
                            ' The end day is included in full: day A and day B, both at midnight,
                            ' give a range from A 00:00 to B 23:59.
                            strFilterSQL = strTableFieldFilter & " BETWEEN '" _
                                        & GetUSDateTimeSQL(CType(objValue1, Date)) _
                                        & "' AND DATEADD(mi, 1439, '" & GetUSDateTimeSQL(CType(objValue2, Date)) & "') "
                        End If
                    Else
                        ' Text ranges compare quoted strings, so the collation decides which
                        ' values fall between the two bounds.
                        strFilterSQL = strTableFieldFilter & " BETWEEN '" & Replace$(CStr(objValue1), "'", "''") & "' AND '" & Replace$(CStr(objValue2), "'", "''") & "' "
                    End If
                End If
                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction, TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' User-defined ranges compare the cast text against both quoted
                            ' bounds, so '2' lies outside a range from '10' to '15'.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) BETWEEN '" & Replace$(CStr(objValue1), "'", "''") & "' AND '" & Replace$(CStr(objValue2), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) BETWEEN '" & Replace$(CStr(objValue1), "'", "''") & "' AND '" & Replace$(CStr(objValue2), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) BETWEEN '" & Replace$(CStr(objValue1), "'", "''") & "' AND '" & Replace$(CStr(objValue2), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) BETWEEN '" & Replace$(CStr(objValue1), "'", "''") & "' AND '" & Replace$(CStr(objValue2), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) BETWEEN '" & Replace$(CStr(objValue1), "'", "''") & "' AND '" & Replace$(CStr(objValue2), "'", "''") & "') "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)) BETWEEN '" & Replace$(CStr(objValue1), "'", "''") & "' AND '" & Replace$(CStr(objValue2), "'", "''") & "') "
                    End Select
                End If
            Case TELLERA.Common.Constants.BrowseOperator.IsEmpty
                ' No value is read to build the SQL here, so Value1 may be Nothing.
                strDescription += " is empty"
                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction,
                             TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' A row counts as empty when this field's value row exists with a NULL
                            ' or blank value. LEN ignores trailing spaces in SQL Server, so '   '
                            ' is also treated as blank.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) = 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) = 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) = 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) = 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) = 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) = 0) "
                    End Select
                ElseIf blnIsNumeric OrElse blnIsDate OrElse blnIsDateTime Then
                    ' Numeric and date columns have no blank text form, so only NULL counts as
                    ' empty.
                    strFilterSQL = strTableFieldFilter & " IS NULL "
                Else
                    ' Text columns treat NULL and '' alike: ISNULL maps NULL to '', and LEN of
                    ' that is 0.
                    strFilterSQL = "LEN(ISNULL(" & strTableFieldFilter & ", '')) = 0 "
                End If
            Case TELLERA.Common.Constants.BrowseOperator.IsNotEmpty
                strDescription += " is not empty"
                If blnUDF Then
                    Select Case intField
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFDefaultTransaction,
                             TELLERA.Common.Constants.BrowseFieldType.UDFCustomTransaction
                            ' This is the inverse of the user-defined empty test: the row for this
                            ' field type must hold text of length one or more.
                            strFilterSQL = "(tblUserDefinedField" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedField" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) <> 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFGroup
                            strFilterSQL = "(tblUserDefinedFieldGroup" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldGroup" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) <> 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFStandingOrder
                            strFilterSQL = "(tblUserDefinedFieldSO" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldSO" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) <> 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFRoom
                            strFilterSQL = "(tblUserDefinedFieldRoom" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldRoom" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) <> 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFBuilding
                            strFilterSQL = "(tblUserDefinedFieldBuilding" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldBuilding" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) <> 0) "
                        Case TELLERA.Common.Constants.BrowseFieldType.UDFCourse
                            strFilterSQL = "(tblUserDefinedFieldCourse" & intUDFCount & ".UDFTypeID = " & intUDFID & " AND LEN(ISNULL(CAST(tblUserDefinedFieldCourse" & intUDFCount & ".FieldValue AS NVARCHAR (MAX)), '')) <> 0) "
                    End Select
                ElseIf blnIsNumeric OrElse blnIsDate OrElse blnIsDateTime Then
                    ' Numeric and date columns count as filled whenever they are not NULL,
                    ' including a stored 0.
                    strFilterSQL = strTableFieldFilter & " IS NOT NULL "
                Else
                    ' Text columns need at least one character other than trailing spaces to count
                    ' as not empty.
                    strFilterSQL = "LEN(ISNULL(" & strTableFieldFilter & ", '')) <> 0 "
                End If
        End Select

        ' Transaction-date filters also pass their bounds to objFilter as Date values. Between
        ' supplies both ends, while every other operator uses objValue1 for both start and end.
        ' This runs after the SQL is built, so it sees any zeroed objValue fields.
        If objFilter IsNot Nothing AndAlso intField = TELLERA.Common.Constants.BrowseFieldType.TransactionDate Then
            objFilter.TransactionStartDate = CDate(objValue1)
            If intOperator = TELLERA.Common.Constants.BrowseOperator.Between Then
                objFilter.TransactionEndDate = CDate(objValue2)
            Else
                objFilter.TransactionEndDate = CDate(objValue1)
            End If
        End If

        ' Called last, once every field this method sets holds its final value.
        Filter.CheckOrFields(Me)

    End Sub

    ''' <summary>
    ''' CDec parses text in the current culture, and ToString with InvariantCulture then writes "."
    ''' as the decimal separator with no grouping. For example, "1234,5" under de-DE becomes 1234.5.
    ''' A value that CDec cannot convert, such as a lone separator, raises an exception, which is
    ''' why the branches above replace such values with 0 first.
    ''' </summary>
    Private Shared Function ToSqlNumber(ByVal value As Object) As String
        Return CDec(value).ToString(CultureInfo.InvariantCulture)
    End Function

#End Region

End Class
