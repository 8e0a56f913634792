' Each test builds its own frmDatePattern under en-US, sets its controls by name, and calls the
' private ValidateFields, FillForm and SelectDates by reflection. Run passes on the form's own
' exception, so the tests can check the exact message the user would see. The monthly tests call
' FillForm before they touch the monthly controls. The last test runs SelectDates twice against a
' loopback host, switching its status code between the calls.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

''' <summary>
''' The date pattern dialog's own rules: the checks before dates are generated and the reading of
''' the monthly "nth weekday" choice, and a retried OK after a failed holiday lookup.
''' </summary>
Public Class DatePatternTests

    ''' <summary>
    ''' xUnit creates the class again for every test, so no form state carries from one test to the
    ''' next.
    ''' </summary>
    Private ReadOnly frm As frmDatePattern

    Public Sub New()
        ' The culture is set before the form is built, so the form reads week order and dates in
        ' en-US from the start.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        frm = New frmDatePattern
    End Sub

    ''' <summary>
    ''' Find searches nested containers too; an unknown name makes the (0) index throw, not return
    ''' Nothing.
    ''' </summary>
    Private Function Field(Of T As Control)(strName As String) As T
        Return CType(frm.Controls.Find(strName, True)(0), T)
    End Function

    Private Sub Run(strMethod As String)
        Try
            ' Invoke wraps anything the method throws in a TargetInvocationException, which is
            ' unwrapped below.
            GetType(frmDatePattern).GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Private Sub SetDates(dteStart As Date, dteEnd As Date)
        Field(Of CalendarDropDown)("calDateStart").DateSelected = dteStart
        Field(Of CalendarDropDown)("calDateEnd").DateSelected = dteEnd
    End Sub

    <Fact>
    Public Sub WeeklyPatternNeedsADayOfTheWeek()
        SetDates(#3/2/2026#, #3/31/2026#)
        ' A freshly built form starts on recurrence type 2, which is the weekly case this test
        ' checks.
        Assert.Equal(2, frm.ReccurencyType)
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() Run("ValidateFields"))
        Assert.Equal("No days of the week have been selected.", ex.Message)

        Field(Of CheckBox)("chkDayName2").Checked = True
        ' With one day box checked, the test passes only if validation no longer throws.
        Run("ValidateFields")
    End Sub

    <Fact>
    Public Sub EndDateBeforeStartDateIsRefused()
        SetDates(#3/31/2026#, #3/2/2026#)
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() Run("ValidateFields"))
        Assert.Equal("End Date must be equal to or greater than the Start Date.", ex.Message)
    End Sub

    <Fact>
    Public Sub MonthlyNthWeekdayReadsTheDayInWeekOrder()
        Run("FillForm")
        Field(Of RadioButton)("rdoMonthly").Checked = True
        Field(Of RadioButton)("rdoMonthDayNumber").Checked = True
        ' Index 2 is the third day in the culture's week order; the next index is read back as
        ' MonthDayNumber 3 while the index itself is kept as 1.
        Field(Of ComboBox)("cboMonthDay").SelectedIndex = 2
        Field(Of ComboBox)("cboMonthDayNumber").SelectedIndex = 1

        ' The week starts on Sunday in en-US, so the third day is Tuesday.
        Assert.Equal(0, frm.ReccurencyType)
        Assert.Equal("TU", frm.PamByDay)
        Assert.Equal(3, frm.MonthDayNumber)
        Assert.Equal(1, frm.MonthDayNumberSelectedIndex)
        ' In nth-weekday mode no fixed day of the month is kept, so it reads -1.
        Assert.Equal(-1, frm.AbsoluteDayOfMonth)
    End Sub

    <Fact>
    Public Sub MonthlyDayDatesStayWithinTheEndDateWhenOKIsPressedAgain()
        Run("FillForm")
        SetDates(#3/1/2026#, #5/20/2026#)
        Field(Of RadioButton)("rdoMonthly").Checked = True
        Field(Of RadioButton)("rdoMonthDay").Checked = True
        ' The 25th of every month from 1 March gives 25 March and 25 April; 25 May falls after the
        ' 20 May end date and is left out.
        Field(Of NumericTextBox)("numDayOfMonth").Value = 25
        Field(Of NumericTextBox)("numMonths").Value = 1

        ' The first holiday lookup fails, so the user presses OK again.
        Using host As New AppFacadeHost(Function(r) Nothing) With {.StatusCode = 500}, watcher As New MessageWatcher
            Run("SelectDates")
            host.StatusCode = 200
            ' The list must still hold just the two dates after the second press, so the failed
            ' first attempt leaves nothing behind.
            Run("SelectDates")
        End Using

        Assert.Equal({#3/25/2026#, #4/25/2026#}, frm.DatesSelected.Cast(Of Date)())
    End Sub

End Class
