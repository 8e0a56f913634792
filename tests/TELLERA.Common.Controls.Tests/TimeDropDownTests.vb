' Checks how TimeDropDown reads, rewrites and steps times. Typed sets the inner text box and reads
' TimeSelected back. Each time read lands on the same base day, and the text is rewritten in h:mm
' tt. Refused text raises one message box, which MessageBoxes.Capture closes and records.
Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class TimeDropDownTests
    Inherits ControlTest

    ''' <summary>
    ''' Types the text into the control's box and reads the time back, the way a form does.
    ''' </summary>
    Private Shared Function Typed(ByVal drop As TimeDropDown, ByVal strText As String) As Date
        drop.Controls("txtTime").Text = strText
        Return drop.TimeSelected
    End Function

    ''' <summary>
    ''' The four rows use a dot separator, four digits without a separator, a trailing p for PM, and
    ''' a full AM time; for example, 9:30 p reads as 21:30.
    ''' </summary>
    <Theory>
    <InlineData("14.45", 14, 45)>
    <InlineData("1430", 14, 30)>
    <InlineData("9:30 p", 21, 30)>
    <InlineData("7:05 AM", 7, 5)>
    Public Sub TimeSelected_ReadsTheTypedFormsOnTheBaseDay(ByVal strText As String, ByVal intHour As Integer, ByVal intMinute As Integer)
        Using drop As New TimeDropDown
            Assert.Equal(New Date(1900, 1, 1, intHour, intMinute, 0), Typed(drop, strText))
            ' The text is rewritten in the control's format.
            Assert.Equal(Format(New Date(1900, 1, 1, intHour, intMinute, 0), "h:mm tt"), drop.Controls("txtTime").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TimeSelected_WithTextThatIsNoTime_IsRefusedAndCleared()
        Using drop As New TimeDropDown
            Dim dteRead As Date
            Dim lstShown = MessageBoxes.Capture(Sub() dteRead = Typed(drop, "7:75"))

            Assert.Single(lstShown)
            Assert.Contains("'7:75' is not a valid time.", lstShown(0))
            ' A refused read gives midnight on the base day and clears the box.
            Assert.Equal(New Date(1900, 1, 1), dteRead)
            Assert.Equal(String.Empty, drop.Controls("txtTime").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TimeSelected_Midnight_IsATimeAndStays()
        Using drop As New TimeDropDown
            Dim dteRead As Date
            Dim lstShown = MessageBoxes.Capture(Sub() dteRead = Typed(drop, "12:00 AM"))

            Assert.Empty(lstShown)
            ' Midnight equals the value a refused read gives, so the text kept as 12:00 AM and the
            ' empty message list are what show it was accepted.
            Assert.Equal(New Date(1900, 1, 1), dteRead)
            Assert.Equal("12:00 AM", drop.Controls("txtTime").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TimeSelected_Set_KeepsOnlyTheTimeOfDay()
        Using drop As New TimeDropDown
            drop.TimeSelected = New Date(2024, 3, 5, 9, 15, 0)

            Assert.Equal("9:15 AM", drop.Controls("txtTime").Text)
            ' The date of the assigned value is dropped in favour of the base day.
            Assert.Equal(New Date(1900, 1, 1, 9, 15, 0), drop.TimeSelected)
        End Using
    End Sub

    <Fact>
    Public Sub AddHourToTime_PastMidnight_ShowsTheEarlyHour()
        Using drop As New TimeDropDown
            Dim intUpdated As Integer
            AddHandler drop.Updated, Sub() intUpdated += 1
            drop.TimeSelected = New Date(1900, 1, 1, 23, 30, 0)

            drop.AddHourToTime()

            ' 23:30 plus one hour wraps to 0:30 on the same base day, not on the next day.
            Assert.Equal("12:30 AM", drop.Controls("txtTime").Text)
            Assert.Equal(New Date(1900, 1, 1, 0, 30, 0), drop.TimeSelected)
            ' Updated is raised twice: once by setting the time and once by adding the hour.
            Assert.Equal(2, intUpdated)
        End Using
    End Sub

    <Fact>
    Public Sub PickingFromTheList_OffersTheUsersIntervalAndSetsTheTime()
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User With {.TimeInterval = Constants.IntervalMinutes.ThirtyMinutes}
        Try
            Using frm As New Form, drop As New TimeDropDown
                Dim dteChanged As Date
                AddHandler drop.Updated, Sub() dteChanged = drop.TimeSelected
                frm.Controls.Add(drop)
                frm.Show()
                Dim cbo = CType(drop.Controls("cboTime"), System.Windows.Forms.ComboBox)

                ' Every half hour of the day.
                Assert.Equal(48, cbo.Items.Count)
                ' Index 29 is 29 × 30 = 870 minutes after midnight, which is 14:30 and shows as
                ' 2:30 PM.
                Assert.Equal("2:30 PM", cbo.Items(29))

                cbo.SelectedIndex = 29
                ' OnSelectionChangeCommitted is protected, so the user's pick is committed by
                ' reflection after the index is set.
                GetType(System.Windows.Forms.ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cbo, New Object() {EventArgs.Empty})

                Assert.Equal("2:30 PM", drop.Controls("txtTime").Text)
                Assert.Equal(New Date(1900, 1, 1, 14, 30, 0), drop.TimeSelected)
                ' The Updated handler reads the time after the commit, so it sees 14:30.
                Assert.Equal(New Date(1900, 1, 1, 14, 30, 0), dteChanged)
            End Using
        Finally
            Variables.TELLERAUser = Nothing
            Variables.TELLERASettings = Nothing
        End Try
    End Sub

End Class
