Imports TELLERA.Configuration

''' <summary>A holiday's Load sends the holiday's ID to its procedure.</summary>
Public Class HolidayTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Load_SendsTheHolidayIDForTheRowAndItsSchema()
        Using host As New AppFacadeHost(Function(strRequest) Nothing)
            Dim objHoliday As New Holiday()
            objHoliday.Load(5)

            ' The row and its schema are both read with the ID.
            Assert.Equal(2, host.Requests.Where(Function(s) s.Contains("""ParameterName"":""@ID"",""Value"":5")).Count())
        End Using
    End Sub

End Class
