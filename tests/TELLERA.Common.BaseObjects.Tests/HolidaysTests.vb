Imports System.Globalization
Imports System.Threading
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

''' <summary>
''' The special dates of one day, as the calendar's holiday link and the booking forms open them.
''' </summary>
Public Class HolidaysTests

    <Fact>
    Public Sub ADayWithoutSpecialDatesOpensAnEmptyList()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Variables.TELLERAUser.SetDateTimeFormats()
        FormReflection.NoSavedGrids()
        Dim strNone As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Date:System.DateTime"})

        Using host As New AppFacadeHost(Function(r) strNone), frm As New frmHolidays(#3/2/2026#)
            Dim dgv As DataGridView = FormReflection.Find(Of DataGridView)(frm, "dgvHolidays")
            Assert.Equal("Special Date (0)", dgv.Columns(0).HeaderText)
        End Using
    End Sub

End Class
