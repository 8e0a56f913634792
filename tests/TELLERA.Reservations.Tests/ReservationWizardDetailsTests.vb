Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' Values the user has given on the wizard's details panel stay as given: a date field's stored
''' text. The form is not shown.
''' </summary>
Public Class ReservationWizardDetailsTests
    Implements IDisposable

    Private ReadOnly frm As frmReservationWizard
    Private ReadOnly watcher As New MessageWatcher()

    Public Sub New()
        TestGlobals.SetUp()
        frm = New frmReservationWizard()
    End Sub

    <Fact>
    Public Sub SettingTheUserFields_KeepsADateFieldsTextThatIsNoDate()
        Dim tbl As New DataTable()
        tbl.Columns.Add("FieldType", GetType(Integer))
        tbl.Columns.Add("Value", GetType(String))
        tbl.Columns.Add("Hidden", GetType(Integer))
        tbl.Rows.Add(CInt(UDFFieldType.DateType), "3/15/2027", 0)
        tbl.Rows.Add(CInt(UDFFieldType.DateType), "after finals", 0)
        FormReflection.Member(frm, "dvwUDFs").SetValue(frm, New DataView(tbl))

        FormReflection.Invoke(frm, "SetUDFs")

        Assert.Equal(Format(New Date(2027, 3, 15), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay), tbl.Rows(0)("Value"))
        Assert.Equal("after finals", tbl.Rows(1)("Value"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Dispose()
        frm.Dispose()
    End Sub

End Class
