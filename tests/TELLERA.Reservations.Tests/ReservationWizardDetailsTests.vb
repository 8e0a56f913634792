' Each test gets a fresh wizard, built after the shared test setup has run. The test reaches the
' wizard's private fields, controls and methods by reflection, drives one method or handler, and
' then reads the values back. A MessageWatcher lives beside the form for the whole test, and
' Dispose releases both.
Imports System.Reflection
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' Values the user has given on the wizard's details panel stay as given: a date field's stored
''' text and the setup and teardown amounts. The form is not shown.
''' </summary>
Public Class ReservationWizardDetailsTests
    Implements IDisposable

    Private ReadOnly frm As frmReservationWizard
    Private ReadOnly watcher As New MessageWatcher()

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with an unused form.
    ''' </summary>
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
        ' The first value parses as a date and the second does not, so one row of each kind goes
        ' through SetUDFs.
        tbl.Rows.Add(CInt(UDFFieldType.DateType), "3/15/2027", 0)
        tbl.Rows.Add(CInt(UDFFieldType.DateType), "after finals", 0)
        ' The view wraps the table's own rows, so SetUDFs writes straight into tbl, and the
        ' asserts read tbl.
        FormReflection.Member(frm, "dvwUDFs").SetValue(frm, New DataView(tbl))

        FormReflection.Invoke(frm, "SetUDFs")

        ' The date's text is rewritten in the user's short-plus-day format, while the other text
        ' is left untouched.
        Assert.Equal(Format(New Date(2027, 3, 15), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay), tbl.Rows(0)("Value"))
        Assert.Equal("after finals", tbl.Rows(1)("Value"))
    End Sub

    <Fact>
    Public Sub LeavingTheSetupUnitBoxUnchanged_KeepsTheSetupAndTeardownAmounts()
        Dim txtSetup As TELLERA.Common.Controls.NumericTextBox = FormReflection.Find(Of TELLERA.Common.Controls.NumericTextBox)(frm, "txtSetupHours")
        Dim txtTeardown As TELLERA.Common.Controls.NumericTextBox = FormReflection.Find(Of TELLERA.Common.Controls.NumericTextBox)(frm, "txtTeardownHours")
        ' Setting SelectedIndex in code raises no SelectionChangeCommitted, so the unit box counts
        ' as unchanged when it is left.
        FormReflection.Find(Of ComboBox)(frm, "cboSetupTeardown").SelectedIndex = 1
        txtSetup.Value = 30
        txtTeardown.Value = 15

        ' OnLeave is protected, so it is invoked by reflection to raise Leave on the unshown form.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(FormReflection.Find(Of ComboBox)(frm, "cboSetupTeardown"), {EventArgs.Empty})

        Assert.Equal(30.0, txtSetup.Value)
        Assert.Equal(15.0, txtTeardown.Value)
    End Sub

    <Fact>
    Public Sub ResettingTheWizardAfterHours_TakesMinutesUpTo1440Again()
        Dim txtSetup As TELLERA.Common.Controls.NumericTextBox = FormReflection.Find(Of TELLERA.Common.Controls.NumericTextBox)(frm, "txtSetupHours")
        FormReflection.Find(Of ComboBox)(frm, "cboSetupTeardown").SelectedIndex = 0
        ' The commit handler is called directly, as a user's pick would raise it, before the
        ' reset.
        FormReflection.Invoke(frm, "cboSetupTeardown_SelectionChangeCommitted", Nothing, EventArgs.Empty)

        FormReflection.Invoke(frm, "ResetWizard", False)

        Assert.Equal(1440.0, CDbl(txtSetup.MaximumValue))
    End Sub

    ''' <summary>
    ''' The watcher is released before the form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Dispose()
        frm.Dispose()
    End Sub

End Class
