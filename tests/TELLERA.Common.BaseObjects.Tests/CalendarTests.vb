Imports System.Globalization
Imports System.Threading
Imports TELLERA.Common.BaseObjects

''' <summary>
''' The calendar's month grid: 42 day cells starting on the first day of the week before the 1st.
''' OverrideInitialSetup skips the holiday lookup, so no server is needed.
''' </summary>
Public Class CalendarTests

    Private Shared Function ShowMonth(intMonth As Integer, intYear As Integer) As Calendar
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Dim cal As New Calendar
        cal.OverrideInitialSetup = True
        cal.SetCalendar(intMonth, intYear)
        Return cal
    End Function

    Private Shared Function CellText(cal As Calendar, strName As String) As String
        Return cal.Controls.Find(strName, True)(0).Text
    End Function

    <Fact>
    Public Sub RemovingADateKeepsTheSameDayOfAnotherYear()
        Using cal As Calendar = ShowMonth(1, 2026)
            cal.DatesSelected.Add(#12/29/2025#)
            cal.RemoveDates(New ArrayList From {#12/29/2026#})
            Assert.Equal({#12/29/2025#}, cal.DatesSelected.Cast(Of Date)())
        End Using
    End Sub

    <Fact>
    Public Sub MonthGridStartsOnTheSundayBeforeThe1st()
        ' 1 April 2026 is a Wednesday.
        Using cal As Calendar = ShowMonth(4, 2026)
            Assert.Equal(#3/29/2026#, cal.StartDate)
            Assert.Equal(#5/10/2026#, cal.EndDate)
            Assert.Equal("29", CellText(cal, "lbl01"))
            Assert.Equal("1", CellText(cal, "lbl04"))
            Assert.Equal("9", CellText(cal, "lbl42"))
        End Using
    End Sub

    <Fact>
    Public Sub MonthStartingOnSundayShowsTheWholeWeekBefore()
        ' 1 February 2026 is a Sunday; the grid still starts a week earlier.
        Using cal As Calendar = ShowMonth(2, 2026)
            Assert.Equal(#1/25/2026#, cal.StartDate)
            Assert.Equal("1", CellText(cal, "lbl08"))
        End Using
    End Sub

    <Fact>
    Public Sub Month13RollsIntoJanuaryOfTheNextYear()
        Using cal As Calendar = ShowMonth(13, 2025)
            Assert.Equal(1, cal.CalendarMonth)
            Assert.Equal(2026, cal.CalendarYear)
            Assert.Equal(#12/28/2025#, cal.StartDate)
        End Using
    End Sub

    Private Shared Function ShowsText(ctl As Control, strText As String) As Boolean
        Return ctl.Controls.Cast(Of Control).Any(Function(c) c.Text = strText OrElse ShowsText(c, strText))
    End Function

    <Fact>
    Public Sub DayTextGoesOnlyToTheCellOfTheSameYear()
        ' January 2026 shows 28 to 31 December 2025 in its first row.
        Using cal As Calendar = ShowMonth(1, 2026)
            cal.SetDayText(#12/29/2026#, "Later")
            cal.SetDayText(#12/29/2025#, "Shown")
            Assert.False(ShowsText(cal, "Later"))
            Assert.True(ShowsText(cal, "Shown"))
        End Using
    End Sub

End Class
