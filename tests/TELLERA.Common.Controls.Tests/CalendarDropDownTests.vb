Imports TELLERA.Common.Controls

Public Class CalendarDropDownTests
    Inherits ControlTest

    <Fact>
    Public Sub DateSelected_ShowsTheDateInItsFormatAndReadsItBack()
        Using cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}
            cal.DateSelected = New Date(2024, 3, 15, 10, 45, 0)

            Assert.Equal("2024-03-15", cal.Controls("txtDate").Text)
            Assert.Equal(New Date(2024, 3, 15), cal.DateSelected)
            Assert.Equal("2024-03-15", cal.CheckValueSelected())
        End Using
    End Sub

    <Fact>
    Public Sub DateSelected_TypedInAnotherForm_IsRewrittenInTheControlsFormat()
        Using cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}
            cal.DateSelected = New Date(2024, 3, 15)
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
            Assert.Equal(Date.MinValue, cal.DateSelected)
            Assert.Null(cal.CheckValueSelected())
        End Using
    End Sub

    <Fact>
    Public Sub DateSelected_WithTextThatIsNoDate_IsRefusedAndCleared()
        Using cal As New CalendarDropDown With {.DateFormat = "yyyy-MM-dd"}
            cal.DateSelected = New Date(2024, 3, 15)
            cal.ProposedValue = "2/30/2024"

            Dim dteRead As Date
            Dim lstShown = MessageBoxes.Capture(Sub() dteRead = cal.DateSelected)

            Assert.Single(lstShown)
            Assert.Contains("'2/30/2024' is not a valid date.", lstShown(0))
            Assert.Equal(Date.MinValue, dteRead)
            Assert.Equal(String.Empty, cal.Controls("txtDate").Text)
        End Using
    End Sub

End Class
