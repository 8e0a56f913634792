' Declares the controls of a form built on the shared GenericForm base: building, floor, room
' type, setup type and capacity inputs, a features grid, grids for available, selected and
' conflicting rooms with add and remove buttons, setup, teardown and duration inputs, and radio
' buttons for copying a reservation or changing booking date and time, status or rooms. Every
' field is declared WithEvents, so any method in the class with a Handles clause for one of them
' runs when that control raises the event.
Partial Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Friend access makes these controls reachable from any code in the same assembly, not only
    ''' from this form.
    ''' </summary>
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents txtCapacity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboFloor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents dgvChangeRoomFeatures As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlChangeRoomAssignRooms As System.Windows.Forms.Panel
    Friend WithEvents tabChangeRoomAssignRooms As System.Windows.Forms.TabControl
    Friend WithEvents tabAvailable As System.Windows.Forms.TabPage
    Friend WithEvents tabConflict As System.Windows.Forms.TabPage
    Friend WithEvents btnRoomInfo As TELLERA.Common.Controls.Button
    Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
    Friend WithEvents btnBuildingHours As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvConflictDetails As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label74 As TELLERA.Common.Controls.Label
    Friend WithEvents Label75 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvConflict As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents lblCapacity As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomSpecifications As TELLERA.Common.Controls.Label
    Friend WithEvents chkUpdateBookingsSetupType As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUpdateBookingsSetupCount As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlSpecificTimes As System.Windows.Forms.Panel
    Friend WithEvents pnlSetSetupTeardown As System.Windows.Forms.Panel
    Friend WithEvents chkSetup As TELLERA.Common.Controls.CheckBox
    ''' <summary>
    ''' Each duration here is entered as a pair: a numeric text box for the amount and a combo box
    ''' beside it, named for hours or minutes, for the unit.
    ''' </summary>
    Friend WithEvents txtSetupHoursMinutes As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboSetupHoursMinutes As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboTeardownHoursMinutes As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtTeardownHoursMinutes As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkTeardown As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlNumberOfHoursMinutes As System.Windows.Forms.Panel
    Friend WithEvents txtNumberOfHoursMinutes As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboHoursMinutes As TELLERA.Common.Controls.ComboBox
    ''' <summary>
    ''' Because these are WithEvents fields, reassigning one moves any Handles-bound handlers to the
    ''' new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents rdoCopyReservation As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoChangeBookingDateTime As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoChangeBookingStatus As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoChangeBookingRooms As TELLERA.Common.Controls.RadioButton
End Class
