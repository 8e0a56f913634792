' Checks that pressing minus in the date box of a cleared calendar drop-down leaves the date at
' Date.MinValue. The global settings and user are set for the control and reset to Nothing in
' Finally, so later tests start without them.
Imports System.Reflection
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class MenuCalendarDropDownTests
    Inherits ControlTest

    <Fact>
    Public Sub MinusKey_AfterTheDateWasCleared_LeavesItCleared()
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Try
            Using cal As New MenuCalendarDropDown
                cal.DateSelected = New Date(2024, 3, 15)
                cal.DateSelected = Date.MinValue

                GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cal.Controls("txtDate"), New Object() {New KeyPressEventArgs("-"c)})

                Assert.Equal(Date.MinValue, cal.DateSelected)
            End Using
        Finally
            Variables.TELLERAUser = Nothing
            Variables.TELLERASettings = Nothing
        End Try
    End Sub

End Class
