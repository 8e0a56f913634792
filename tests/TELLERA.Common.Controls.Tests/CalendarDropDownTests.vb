' Covers CalendarDropDown in the yyyy-MM-dd format. Setting DateSelected writes the text box, and
' ProposedValue takes text typed in another form. Dates in 1900 or earlier count as no date, and
' text that is no date shows one message and is cleared. The last test opens the drop-down
' calendar and drives it from a timer on the same thread, because ShowCalendar does not return
' while the calendar is open.
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class CalendarDropDownTests
    Inherits ControlTest

    <Fact>
    Public Sub DateSelected_ShowsTheDateInItsFormatAndReadsItBack()
        Using cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}
            ' The time of day is dropped: 10:45 on 15 March reads back as midnight that day.
            cal.DateSelected = New Date(2024, 3, 15, 10, 45, 0)

            Assert.Equal("2024-03-15", cal.Controls("txtDate").Text)
            Assert.Equal(New Date(2024, 3, 15), cal.DateSelected)
            ' CheckValueSelected returns the text in the control's format, and Nothing when there
            ' is no date.
            Assert.Equal("2024-03-15", cal.CheckValueSelected())
        End Using
    End Sub

    <Fact>
    Public Sub DateSelected_TypedInAnotherForm_IsRewrittenInTheControlsFormat()
        Using cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}
            cal.DateSelected = New Date(2024, 3, 15)
            ' The typed text is read month first, so it becomes 2 April 2025 and is written back
            ' as 2025-04-02.
            cal.ProposedValue = "4/2/2025"

            Assert.Equal(New Date(2025, 4, 2), cal.DateSelected)
            Assert.Equal("2025-04-02", cal.Controls("txtDate").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DateSelected_In1900OrBefore_CountsAsNoDate()
        Using cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}
            cal.DateSelected = New Date(1900, 6, 1)

            Assert.Equal(String.Empty, cal.Controls("txtDate").Text)
            ' A date of 1900 or earlier reads back as Date.MinValue, not as the date that was set.
            Assert.Equal(Date.MinValue, cal.DateSelected)
            Assert.Null(cal.CheckValueSelected())
        End Using
    End Sub

    <Fact>
    Public Sub DateSelected_WithTextThatIsNoDate_IsRefusedAndCleared()
        Using cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}
            cal.DateSelected = New Date(2024, 3, 15)
            ' There is no 30 February, so the typed text cannot be read as a date.
            cal.ProposedValue = "2/30/2024"

            Dim dteRead As Date
            ' Only reading DateSelected parses the typed text, and so only that read raises the
            ' message that is captured here.
            Dim lstShown = MessageBoxes.Capture(Sub() dteRead = cal.DateSelected)

            Assert.Single(lstShown)
            Assert.Contains("'2/30/2024' is not a valid date.", lstShown(0))
            Assert.Equal(Date.MinValue, dteRead)
            Assert.Equal(String.Empty, cal.Controls("txtDate").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ThePickedDayOfTheMonthBefore_KeepsItsMonth_WhenItIsTheSelectedDay()
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Variables.TELLERAUser.SetDateTimeFormats()
        ' Every request to the host gets this empty holiday table.
        Dim strNoHolidays As String = AppFacadeHost.Table({"Date:System.DateTime", "Description:System.String"})
        Using host As New AppFacadeHost(Function(r) strNoHolidays), frmBase As New Form, cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}, tmr As New Timer With {.Interval = 50}
            ' The calendar is opened with a shown base form in place, and this is cleared again
            ' after the calendar closes so later tests never see the disposed form.
            TELLERA.Common.DataAccessComponent.BaseForm = frmBase
            frmBase.Controls.Add(cal)
            frmBase.Show()
            cal.DateSelected = #1/30/2026#
            AddHandler tmr.Tick, Sub()
                                     Dim frm As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "frmCalendar")
                                     If frm Is Nothing Then Return
                                     ' The timer checks every 50 ms until the calendar form
                                     ' exists, and it stops first so no later tick acts on the
                                     ' same dialog again.
                                     tmr.Stop()
                                     ' Forward to February 2026, a month starting on Sunday: its first row is 25 to 31 January.
                                     Dim lblForward As Control = FormReflection.Find(Of Control)(frm, "lblForward")
                                     FormReflection.Invoke(frm, "Navigate_MouseDown", lblForward, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                     ' A press and a release on the forward arrow together make
                                     ' one move to February.
                                     FormReflection.Invoke(frm, "Navigate_MouseUp", lblForward, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                     ' The February grid starts on 25 January, so cell 6 is 30
                                     ' January, the day that is already selected.
                                     FormReflection.Invoke(frm, "Day_Click", FormReflection.Find(Of Control)(frm, "lbl06"), EventArgs.Empty)
                                 End Sub
            tmr.Start()
            ' The timer fires inside this call's own message loop, and the call ends once the day
            ' click closes the calendar.
            cal.ShowCalendar()
            TELLERA.Common.DataAccessComponent.BaseForm = Nothing

            ' Picking 30 January from February's first row must keep January, not move the date
            ' into February.
            Assert.Equal(#1/30/2026#, cal.DateSelected)
        End Using
    End Sub

End Class
