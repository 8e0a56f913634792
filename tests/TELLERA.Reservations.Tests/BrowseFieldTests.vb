' Checks the SQL fragments that BrowseField subclasses and BrowseFilter produce from field types,
' operators and values. Each test builds its own BrowseFilter and adds a reservation or academic
' field through AddField. Where a test needs a condition, it sets one with SetFilter. It then
' compares the WHERE, GROUP BY or full GetSQL text exactly.
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

Public Class BrowseFieldTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub NumericEqualsGivesTheNumberUnquoted()
        Dim objFilter As New BrowseFilter()
        Dim objField As BrowseField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID, False), False)

        objField.SetFilter(BrowseOperator.EqualTo, 42)

        Assert.Equal("tblReservation.ID = 42", objField.GetWhereSQL().Trim())
        ' Where becomes true once a field of the filter carries a condition.
        Assert.True(objFilter.Where)
    End Sub

    <Fact>
    Public Sub LikeDoublesQuotesAndMatchesByPrefix()
        Dim objFilter As New BrowseFilter()
        Dim objField As BrowseField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationEventName, False), False)

        ' Traced: the apostrophe is doubled to O''Bri, the * becomes %, a trailing % is appended,
        ' and N marks the Unicode literal.
        objField.SetFilter(BrowseOperator.Contains, "O'Bri*n")

        ' A * is the wildcard and the match is by prefix.
        Assert.Equal("tblReservation.EventName LIKE N'O''Bri%n%'", objField.GetWhereSQL().Trim())
    End Sub

    <Fact>
    Public Sub DateAndTimeAtMostKeepsTheChosenTime()
        Dim objFilter As New BrowseFilter()
        Dim objField As BrowseField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingDate, False), False)
        ' With DateAndTime on, the condition keeps 14:30 and not only the date, as the expected
        ' text shows.
        objField.DateAndTime = True

        ' A VB date literal is always month/day/year; the expected SQL writes it as M/d/yyyy with
        ' 24-hour time and no seconds.
        objField.SetFilter(BrowseOperator.LessThanOrEqualTo, #3/10/2026 2:30:00 PM#)

        ' Bookings of that day up to 14:30 are kept.
        Assert.Equal("tblBooking.TimeBookingStart <= '3/10/2026 14:30'", objField.GetWhereSQL().Trim())
    End Sub

    <Fact>
    Public Sub FirstContactSearchesTheTypedInContactToo()
        Dim objFilter As New BrowseFilter()
        Dim objField As BrowseField = objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationFirstContact, False), False)

        objField.SetFilter(BrowseOperator.Contains, "Ann")

        ' A contact ID of 0 makes the match use the reservation's TempContact text; Contains
        ' allows other text around the expression.
        Assert.Contains("CASE WHEN tblContact.ID = 0 THEN tblReservation.TempContact ELSE tblContact.Contact END LIKE N'Ann%'", objField.GetWhereSQL())
    End Sub

    <Fact>
    Public Sub SubjectGroupsByTheCoursesSubjectID()
        Dim objFilter As New BrowseFilter(BrowseMode.Academic)
        Dim objField As BrowseField = objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.CampusSubject, False), False)

        ' Grouping uses the ID column, not a description column.
        Assert.Equal("tblCampusCourse.SubjectID", objField.GetGroupBySQL())
    End Sub

    <Fact>
    Public Sub ShownReservationStatusGroupsByReservation()
        Dim objFilter As New BrowseFilter(BrowseMode.Reservation)
        ' These fields take the default arguments of the constructor and of AddField, and both
        ' land in the GROUP BY.
        objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationEventName))
        objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationStatus))

        ' The status is a reservation's, so each reservation keeps its own row.
        Dim strSQL As String = objFilter.GetSQL()
        Assert.Contains("GROUP BY tblReservation.EventName , tblStatusReservation.Description , tblReservation.ID ", strSQL)
        ' No academic table may be joined into a reservation-mode query.
        Assert.DoesNotContain("tblCampusCourse", strSQL)
    End Sub

    <Fact>
    Public Sub ShownAcademicColumnFilterIsOredWithItsAdvancedFilter()
        Dim objFilter As New BrowseFilter(BrowseMode.Academic)
        objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.CampusTermCode)).SetFilter(BrowseOperator.Contains, "FA")
        Dim objAdvanced As New BrowseFieldAcademic(objFilter, BrowseFieldType.CampusTermCode, False) With {.AdvancedFilter = True}
        objFilter.AddField(objAdvanced, False).SetFilter(BrowseOperator.Contains, "SP")

        ' The expected text must match character for character, including the double spaces before
        ' OR and before the closing parenthesis.
        Dim strSQL As String = objFilter.GetSQL()
        ' The shown column's filter and the advanced one are alternatives.
        Assert.Contains("(tblCampusTerm.TermCode LIKE N'FA%'  OR tblCampusTerm.TermCode LIKE N'SP%' )", strSQL)
    End Sub

End Class
