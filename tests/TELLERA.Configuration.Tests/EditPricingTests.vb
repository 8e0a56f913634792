' Opens frmEditPricing in Resource mode for ID 3 without showing it. The test fills the schedule
' combo and the pricing grid directly, then calls the schedule-change handler by reflection.
' AppFacadeHost records every request and answers none, so the single pricing save can be read
' back to see which rate schedule it named.
Imports TELLERA.Configuration

''' <summary>
''' Edit Pricing in Resource mode: the grid's edited rows belong to the rate schedule they were
''' loaded under.
''' </summary>
Public Class EditPricingTests

    Public Sub New()
        TestGlobals.SetUp()
        NoSavedGrids()
    End Sub

    <Fact>
    Public Sub PickingAnotherRateSchedule_SavesTheEditedRowsUnderTheOldOne()
        Using host As New AppFacadeHost(Function(r) Nothing), watcher As New MessageWatcher()
            Using frm As New frmEditPricing(frmEditPricing.PricingType.Resource, 3)
                frm.BindingContext = New BindingContext
                Dim dtbSchedules As New DataTable
                dtbSchedules.Columns.Add("ID", GetType(Integer))
                dtbSchedules.Columns.Add("Description", GetType(String))
                dtbSchedules.Rows.Add(5, "Standard")
                dtbSchedules.Rows.Add(6, "Summer")
                Dim cboSchedule As ComboBox = Find(Of ComboBox)(frm, "cboCategoryRateSchedule")
                cboSchedule.DataSource = New DataView(dtbSchedules)
                ' The current schedule is set to 5 by hand before the combo moves to 6.
                Member(frm, "intRateSchedule").SetValue(frm, 5)
                Dim dtbPricing As New DataTable
                For Each strColumn As String In {"PricingMethodID", "PricingID", "RoomResourceID", "Price", "Min. Charge", "Discount", "Max. Charge", "Flat Price", "Half Day Price", "Full Day Price", "Hours", "Edited"}
                    dtbPricing.Columns.Add(strColumn, GetType(Integer))
                Next
                ' Edited is 1, so this row is the one that must be saved when the schedule
                ' changes.
                dtbPricing.Rows.Add(1, 0, 40, 25, 0, 0, 0, 0, 0, 0, 0, 1)
                Find(Of DataGridView)(frm, "dgvPricing").DataSource = New DataView(dtbPricing)

                cboSchedule.SelectedValue = 6
                ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so the
                ' test calls the handler itself.
                Invoke(frm, "cboCategoryRateSchedule_SelectionChangeCommitted", cboSchedule, EventArgs.Empty)

                Dim strSave As String = Assert.Single(host.Requests, Function(r) r.Contains("tellera_CFG_Edit_Pricing"))
                ' The save must carry the old schedule 5, not the newly chosen 6.
                Assert.Contains("""ParameterName"":""@RateID"",""Value"":5", strSave)
            End Using
        End Using
    End Sub

End Class
