' Builds the SQL text one browse field adds to a query: a SELECT column with an optional bracketed
' alias, a GROUP BY expression picked by field type, and the WHERE text kept in strFilterSQL. The
' table expression and field name used by these come from the SetVariables overloads, which all
' forward to one full-argument version that stores every setting. ResetFilter clears this field's
' filter values and then recomputes the shared Filter.Where flag by scanning the other fields of
' the same Filter. DaysOfTheWeek builds a seven-row list of day names whose numeric IDs shift with
' the server's first-day-of-week setting.
Imports System.ComponentModel
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public MustInherit Class BrowseField

#Region " Private Methods "

    ''' <summary>
    ''' Returns an unsorted, unfiltered view over a new table of seven rows, one per day, in
    ''' insertion order starting from the day of dtmDate; each row pairs the culture-formatted full
    ''' day name with a weekday number from 1 to 7.
    ''' </summary>
    Private Function DaysOfTheWeek() As DataView
        ' Every row name is dtmDate plus 0 to 6 days, so the list always covers one full week in
        ' calendar order from this fixed date's weekday.
        Dim objData As New DataTable("Data"), _
            objRow As DataRow, _
            objView As New DataView, _
            dtmDate As Date = DateSerial(2003, 6, 2)

        ' Columns are typed through Type.GetType, so ID holds Int32 and sorting or binding on it
        ' is numeric, not text.
        objData.Columns.Add("Description", System.Type.GetType("System.String"))
        objData.Columns.Add("ID", System.Type.GetType("System.Int32"))

        objRow = objData.NewRow
        objRow("Description") = Format(dtmDate, "dddd")
        ' Each block below follows one rule: for the row at offset k from dtmDate and setting s,
        ' ID = ((k + 1 - s) mod 7) + 1 with a non-negative mod. For example s = 7, k = 0 gives ((1
        ' - 7) mod 7) + 1 = 2, and s = 2, k = 1 gives 1.
        Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
            Case 7
                objRow("ID") = 2
            Case 1
                objRow("ID") = 1
            Case 2
                objRow("ID") = 7
            Case 3
                objRow("ID") = 6
            Case 4
                objRow("ID") = 5
            Case 5
                objRow("ID") = 4
            Case 6
                objRow("ID") = 3
        End Select
        ' No Case Else exists, so a setting outside 1 to 7 adds the row with ID left as DBNull.
        objData.Rows.Add(objRow)

        objRow = objData.NewRow
        objRow("Description") = Format(dtmDate.AddDays(1), "dddd")
        Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
            Case 7
                objRow("ID") = 3
            Case 1
                objRow("ID") = 2
            Case 2
                objRow("ID") = 1
            Case 3
                objRow("ID") = 7
            Case 4
                objRow("ID") = 6
            Case 5
                objRow("ID") = 5
            Case 6
                objRow("ID") = 4
        End Select
        objData.Rows.Add(objRow)

        objRow = objData.NewRow
        objRow("Description") = Format(dtmDate.AddDays(2), "dddd")
        Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
            Case 7
                objRow("ID") = 4
            Case 1
                objRow("ID") = 3
            Case 2
                objRow("ID") = 2
            Case 3
                objRow("ID") = 1
            Case 4
                objRow("ID") = 7
            Case 5
                objRow("ID") = 6
            Case 6
                objRow("ID") = 5
        End Select
        objData.Rows.Add(objRow)

        objRow = objData.NewRow
        objRow("Description") = Format(dtmDate.AddDays(3), "dddd")
        Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
            Case 7
                objRow("ID") = 5
            Case 1
                objRow("ID") = 4
            Case 2
                objRow("ID") = 3
            Case 3
                objRow("ID") = 2
            Case 4
                objRow("ID") = 1
            Case 5
                objRow("ID") = 7
            Case 6
                objRow("ID") = 6
        End Select
        objData.Rows.Add(objRow)

        objRow = objData.NewRow
        objRow("Description") = Format(dtmDate.AddDays(4), "dddd")
        Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
            Case 7
                objRow("ID") = 6
            Case 1
                objRow("ID") = 5
            Case 2
                objRow("ID") = 4
            Case 3
                objRow("ID") = 3
            Case 4
                objRow("ID") = 2
            Case 5
                objRow("ID") = 1
            Case 6
                objRow("ID") = 7
        End Select
        objData.Rows.Add(objRow)

        objRow = objData.NewRow
        objRow("Description") = Format(dtmDate.AddDays(5), "dddd")
        Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
            Case 7
                objRow("ID") = 7
            Case 1
                objRow("ID") = 6
            Case 2
                objRow("ID") = 5
            Case 3
                objRow("ID") = 4
            Case 4
                objRow("ID") = 3
            Case 5
                objRow("ID") = 2
            Case 6
                objRow("ID") = 1
        End Select
        objData.Rows.Add(objRow)

        objRow = objData.NewRow
        objRow("Description") = Format(dtmDate.AddDays(6), "dddd")
        ' Last day of the week from dtmDate: with s = 7 it is numbered 1, with s = 1 it is
        ' numbered 7, so the rows start the week on the day the setting names.
        Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
            Case 7
                objRow("ID") = 1
            Case 1
                objRow("ID") = 7
            Case 2
                objRow("ID") = 6
            Case 3
                objRow("ID") = 5
            Case 4
                objRow("ID") = 4
            Case 5
                objRow("ID") = 3
            Case 6
                objRow("ID") = 2
        End Select
        objData.Rows.Add(objRow)

        ' The view wraps objData directly, so rows read through it are the ones built above.
        objView.Table = objData

        Return objView
    End Function

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Yields the column text for a SELECT list, always ending in a space so the caller can append
    ''' the next token.
    ''' </summary>
    Public Function GetSelectSQL() As String

        If strDisplayText = String.Empty Then
            ' With no display text, Date fields get no alias and come back as the bare expression.
            If intField = BrowseFieldType.Date Then
                Return strTableField & " "
            Else
                ' The alias has single quotes doubled and square brackets removed, so a name like
                ' Guest's [Name] becomes AS [Guest''s Name] and cannot end the bracketed
                ' identifier early.
                Return strTableField & " AS [" & strFieldName.Replace("'", "''").Replace("[", String.Empty).Replace("]", String.Empty) & "] "
            End If
        Else
            ' When display text is set it replaces the field name as the alias for every field
            ' type, Date included.
            Return strTableField & " AS [" & strDisplayText.Replace("'", "''").Replace("[", String.Empty).Replace("]", String.Empty) & "] "
        End If
    End Function

    ''' <summary>
    ''' Yields the GROUP BY expression for this field; several cases return a comma-separated list
    ''' of columns rather than one.
    ''' </summary>
    Public Function GetGroupBySQL() As String

        ' A UDF field bypasses the type switch entirely and uses its own stored grouping
        ' expression.
        If UDF Then
            Return strGroupByTableField
        End If

        Select Case intField
            Case BrowseFieldType.Date
                ' Both expressions shift a fixed base date by the booking start's month and year
                ' offsets, so rows group by month and by year rather than by exact time. A March
                ' 2004 start gives DATEADD(mm, 2, ...) and DATEADD(yy, 4, ...).
                Return "DATEADD(mm, MONTH(tblBooking.TimeBookingStart) - 1, '1/1/2000'), DATEADD(yy, YEAR(tblBooking.TimeBookingStart) - 2000, '1/1/2000')"

            Case BrowseFieldType.[CampusSubject]
                Return "tblCampusCourse.SubjectID"

            Case BrowseFieldType.Course_OverrideCrosslisting
                Return "tblCampusCourse.SISCrossListParentID"

            Case BrowseFieldType.CourseGroup
                Return "tblCampusCourse.CrossListParentID"

            Case BrowseFieldType.[BookingID]
                Return "tblBooking.ID"

            Case BrowseFieldType.[ServiceOrderID]
                Return "tblServiceOrder.ID"

            ' The grouping depends on three conditions in turn: Filter must exist, be published,
            ' and the campus manual publish setting must be on. If any of them fails, the field's
            ' own table expression is used.
            Case BrowseFieldType.CourseDates_Dates, BrowseFieldType.[CampusDayNames]
                If Not Filter Is Nothing Then
                    If Filter.Published Then
                        If Variables.TELLERASettings.CampusManualPublish Then
                            ' When multiple course dates are set, grouping takes the IDs from both
                            ' course-date sources plus the reservation, keeping those rows apart.
                            If Filter.SetMultipleCourseDates Then
                                Return "EmptyCourseDates.ID, MultipleCourseDates.ID, tblCampusCourse.ReservationID"
                            Else
                                Return "tblCampusCourseDates.ID"
                            End If
                        Else
                            Return strTableField
                        End If
                    Else
                        Return strTableField
                    End If
                Else
                    Return strTableField
                End If

            Case BrowseFieldType.[TransactionPaymentType]
                Return "tblTransactionPaymentType.Description"

            Case BrowseFieldType.TransactionVoidComment
                Return "tblTransaction.VoidComment"

            Case BrowseFieldType.TransactionNotes
                Return "tblTransaction.Notes"

            Case BrowseFieldType.TransactionType
                Return "tblTransactionType.Description"

            Case BrowseFieldType.GLDistribution_Amount
                ' Adding the distribution ID keeps each ledger distribution row separate even when
                ' its amount, booking and sequence match another.
                Return "tblGeneralLedgerDistribution.Amount, tblGeneralLedgerDistribution.ID, tblGeneralLedgerDistribution.BookingID, tblGeneralLedgerDistribution.PrintSequence"

            Case BrowseFieldType.CheckNo
                ' Grouping on ParentTransactionID as well keeps equal check numbers under
                ' different parent transactions from merging.
                Return "tblTransaction.CheckNo, tblTransaction.ParentTransactionID"

            Case Else
                Return strTableField
        End Select
    End Function

    ''' <summary>
    ''' Returns the stored filter text unchanged; after ResetFilter it is an empty string.
    ''' </summary>
    Public Function GetWhereSQL() As String
        Return strFilterSQL
    End Function

    ''' <summary>
    ''' Expects Filter to be assigned, since it is used below without a Nothing check.
    ''' </summary>
    Public Sub ResetFilter()
        objValue1 = Nothing : objValue2 = Nothing
        strDescription = String.Empty : strFilterSQL = String.Empty

        ' Where is cleared first and set back to True only if some field in the same Filter still
        ' has a filter description; the loop stops at the first such field.
        Filter.Where = False
        For Each objField As BrowseField In Filter.Fields
            If objField.FilterDescription <> String.Empty Then
                Filter.Where = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every shorter overload forwards to the 13-argument version, filling Level with an empty
    ''' string, the data type with Text, the operator with Nothing and each flag with False unless
    ''' it is passed in.
    ''' </summary>
    Private Sub SetVariables(ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String)
        Call SetVariables(String.Empty, FieldName, TableField, TableFieldFilter, FieldDataType.Text, Nothing, False, False, False, False, False, False, False)
    End Sub

    Private Sub SetVariables(ByVal Level As String, ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String)
        Call SetVariables(Level, FieldName, TableField, TableFieldFilter, FieldDataType.Text, Nothing, False, False, False, False, False, False, False)
    End Sub

    Private Sub SetVariables(ByVal Level As String, ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String, ByVal FieldDataType As FieldDataType, ByVal [Operator] As BrowseOperator)
        Call SetVariables(Level, FieldName, TableField, TableFieldFilter, FieldDataType, [Operator], False, False, False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' The Boolean after Operator means List here but IsNumeric in the eight-argument overload, so
    ''' its meaning changes with the argument count.
    ''' </summary>
    Private Sub SetVariables(ByVal Level As String, ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String, ByVal FieldDataType As FieldDataType, ByVal [Operator] As BrowseOperator, ByVal List As Boolean)
        Call SetVariables(Level, FieldName, TableField, TableFieldFilter, FieldDataType, [Operator], False, False, List, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Sets List and the date flags together; IsNumeric and IDField stay False.
    ''' </summary>
    Private Sub SetVariables(ByVal Level As String, ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String, ByVal FieldDataType As FieldDataType, ByVal [Operator] As BrowseOperator, ByVal List As Boolean, ByVal IsDate As Boolean, ByVal IsDateTime As Boolean)
        Call SetVariables(Level, FieldName, TableField, TableFieldFilter, FieldDataType, [Operator], False, False, List, IsDate, IsDateTime, False, False)
    End Sub

    Private Sub SetVariables(ByVal Level As String, ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String, ByVal FieldDataType As FieldDataType, ByVal [Operator] As BrowseOperator, ByVal IsNumeric As Boolean, ByVal IDField As Boolean)
        Call SetVariables(Level, FieldName, TableField, TableFieldFilter, FieldDataType, [Operator], IsNumeric, IDField, False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' The money and percent flags are only reachable alongside IsNumeric and IDField; List and the
    ''' date flags stay False.
    ''' </summary>
    Private Sub SetVariables(ByVal Level As String, ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String, ByVal FieldDataType As FieldDataType, ByVal [Operator] As BrowseOperator, ByVal IsNumeric As Boolean, ByVal IDField As Boolean, ByVal IsMoney As Boolean, ByVal IsPercent As Boolean)
        Call SetVariables(Level, FieldName, TableField, TableFieldFilter, FieldDataType, [Operator], IsNumeric, IDField, False, False, False, IsMoney, IsPercent)
    End Sub

    ''' <summary>
    ''' Stores each argument in its backing field with no validation, overwriting any earlier
    ''' settings on this instance.
    ''' </summary>
    Private Sub SetVariables(ByVal Level As String, ByVal FieldName As String, ByVal TableField As String, ByVal TableFieldFilter As String, ByVal FieldDataType As FieldDataType, ByVal [Operator] As BrowseOperator, ByVal IsNumeric As Boolean, ByVal IDField As Boolean, ByVal List As Boolean, ByVal IsDate As Boolean, ByVal IsDateTime As Boolean, ByVal IsMoney As Boolean, ByVal IsPercent As Boolean)

        strLevel = Level : strFieldName = FieldName : strTableField = TableField : strTableFieldFilter = TableFieldFilter
        intFieldDataType = FieldDataType
        intOperator = [Operator] : blnIsNumeric = IsNumeric : blnIDField = IDField
        blnList = List : blnIsDate = IsDate : blnIsDateTime = IsDateTime
        blnIsMoney = IsMoney : blnIsPercent = IsPercent

    End Sub

#End Region

End Class
