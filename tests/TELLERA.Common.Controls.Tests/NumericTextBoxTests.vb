' Checks how NumericTextBox turns assigned or typed numbers into Value. It covers rounding to
' DecimalPlaces, range checks that report through a message box and fall back to a default or
' minimum, proposed values while typing, an empty nullable box, and percent scaling. Refusals are
' read through MessageBoxes.Capture, which closes and records each box.
Imports System.Reflection
Imports TELLERA.Common.Controls

Public Class NumericTextBoxTests
    Inherits ControlTest

    ''' <summary>
    ''' Leaving the box is where typed text is checked and becomes Value.
    ''' </summary>
    Private Shared Sub LeaveBox(ByVal box As NumericTextBox)
        ' OnLeave is protected on Control, so it is found by reflection with NonPublic and invoked
        ' on the box as if focus had left it.
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Value_KeepsTheTypedDecimalsButStoresThemRounded()
        Using box As New NumericTextBox With {.DecimalPlaces = 2}
            box.Value = 3.14159

            ' Text keeps all five decimals as given, while Value is rounded to two places: 3.14159
            ' gives 3.14.
            Assert.Equal("3.14159", box.Text)
            Assert.Equal(3.14, box.Value)
        End Using
    End Sub

    <Fact>
    Public Sub Value_AboveTheMaximum_IsRefusedAndTheDefaultTaken()
        Using box As New NumericTextBox With {.MinimumValue = 1, .MaximumValue = 10, .DefaultValue = 5}
            Dim lstShown = MessageBoxes.Capture(Sub() box.Value = 25)

            Assert.Single(lstShown)
            Assert.Contains("Value must be between 1 and 10.", lstShown(0))
            ' 25 is outside 1 to 10, so Value falls back to the default 5, and Text shows it
            ' without decimals.
            Assert.Equal(5.0, box.Value)
            Assert.Equal("5", box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Leave_WithTextThatIsNoNumber_IsRefusedAndTheMinimumTaken()
        Using box As New NumericTextBox With {.DecimalPlaces = 0, .MinimumValue = 2, .MaximumValue = 10}
            Dim blnValidated As Boolean
            AddHandler box.ValueValidated, Sub(s, e) blnValidated = True
            box.Text = "abc"

            Dim lstShown = MessageBoxes.Capture(Sub() LeaveBox(box))

            Assert.Single(lstShown)
            Assert.Contains("abc is not a valid number.", lstShown(0))
            ' The default equals the minimum, which is not strictly inside the limits, so the
            ' minimum itself is used.
            Assert.Equal(2.0, box.Value)
            Assert.Equal("2", box.Text)
            ' ValueValidated is raised even though the text was refused.
            Assert.True(blnValidated)
        End Using
    End Sub

    <Fact>
    Public Sub Typing_ProposesAValueBeforeItIsAccepted()
        Using box As New NumericTextBox With {.MinimumValue = -10, .MaximumValue = 100}
            box.Text = "12."
            Assert.Equal(12.0, box.ProposedValue)

            box.Text = "-5"
            Assert.Equal(-5.0, box.ProposedValue)
            ' After a negative proposal, text that is no number proposes 0, not the minimum.
            box.Text = "x"
            Assert.Equal(0.0, box.ProposedValue)
            box.Text = "y"
            ' "y" comes after the proposal 0 rather than a negative one, so this time a non-number
            ' proposes the minimum, -10.
            Assert.Equal(-10.0, box.ProposedValue)

            ' None of the proposals reach Value while the box is not left, so Value is still 0.
            Assert.Equal(0.0, box.Value)
        End Using
    End Sub

    <Fact>
    Public Sub Typing_NothingInANullableBox_ProposesTheNullMarker()
        Using box As New NumericTextBox With {.Nullable = True}
            box.Text = "7"
            box.Text = String.Empty

            ' Clearing a nullable box proposes -9999; leaving then keeps -9999 as Value while Text
            ' stays empty.
            Assert.Equal(-9999.0, box.ProposedValue)

            LeaveBox(box)
            Assert.Equal(-9999.0, box.Value)
            Assert.Equal(String.Empty, box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Percent_TakesFractionsAndLimitsInPercentUnits()
        Using box As New NumericTextBox With {.NumberType = NumericTextBox.NumericType.Percent, .DecimalPlaces = 1}
            ' Value is the fraction 0.125, and Text shows it scaled by 100 with one decimal and a
            ' trailing percent sign.
            box.Value = 0.125
            Assert.Equal(0.125, box.Value)
            Assert.Contains("12.5", box.Text)
            Assert.EndsWith("%", box.Text)

            ' 1.5 is 150 percent, over the percent maximum of 100.
            Dim lstShown = MessageBoxes.Capture(Sub() box.Value = 1.5)

            Assert.Single(lstShown)
            Assert.Contains("Value must be between 0 and 100.", lstShown(0))
            Assert.Equal(0.0, box.Value)
        End Using
    End Sub

End Class
