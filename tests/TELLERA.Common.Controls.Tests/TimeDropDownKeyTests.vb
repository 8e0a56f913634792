' Extends TimeDropDownTests with keyboard and locked-list cases. The plus key steps from the text
' in the box, not from the earlier TimeSelected. A drop-down with LockTimeSelection set still
' accepts a time from the user's half-hour list. The global settings and user are set for that
' case and cleared in Finally.
Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Partial Public Class TimeDropDownTests

    <Fact>
    Public Sub PlusKey_StepsTheTimeThatIsShown()
        Using drop As New TimeDropDown
            drop.TimeSelected = New Date(1900, 1, 1, 9, 15, 0)
            Dim txt As Control = drop.Controls("txtTime")
            txt.Text = "3:00 PM"

            ' OnKeyPress is protected, so the key is sent to the text box by reflection; 3:00 PM
            ' plus one hour reads 4:00 PM.
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(txt, New Object() {New KeyPressEventArgs("+"c)})

            Assert.Equal("4:00 PM", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LockedSelection_WithoutAUserFormat_AcceptsATimeFromTheList()
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User With {.TimeInterval = Constants.IntervalMinutes.ThirtyMinutes}
        Try
            Using frm As New Form, drop As New TimeDropDown With {.LockTimeSelection = True}
                frm.Controls.Add(drop)
                frm.Show()

                Dim dteRead As Date
                Dim lstShown = MessageBoxes.Capture(Sub() dteRead = Typed(drop, "2:30 PM"))

                Assert.Empty(lstShown)
                Assert.Equal(New Date(1900, 1, 1, 14, 30, 0), dteRead)
            End Using
        Finally
            Variables.TELLERAUser = Nothing
            Variables.TELLERASettings = Nothing
        End Try
    End Sub

End Class
