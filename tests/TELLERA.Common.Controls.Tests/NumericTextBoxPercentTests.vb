' Extends NumericTextBoxTests: a percent box left holding non-numeric text reports once and takes
' its default of 15 as the fraction 0.15.
Imports TELLERA.Common.Controls

Partial Public Class NumericTextBoxTests

    <Fact>
    Public Sub Leave_PercentWithTextThatIsNoNumber_TakesTheDefaultAsAFraction()
        Using box As New NumericTextBox With {.NumberType = NumericTextBox.NumericType.Percent, .DecimalPlaces = 0, .DefaultValue = 15}
            box.Text = "abc"

            Dim lstShown = MessageBoxes.Capture(Sub() LeaveBox(box))

            Assert.Single(lstShown)
            Assert.Equal(0.15, box.Value)
        End Using
    End Sub

End Class
