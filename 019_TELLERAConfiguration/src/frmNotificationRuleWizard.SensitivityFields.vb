' Declares Friend WithEvents control fields for this GenericForm-derived wizard: three sensitivity
' panels, booking start time and sensitivity type combo boxes, several check boxes, a radio
' button, a group box, a label pair and a summary tab page, so Handles clauses can bind their
' events and code in the assembly can reach them.
Partial Class frmNotificationRuleWizard
	Inherits TELLERA.Common.BaseObjects.GenericForm

    Friend WithEvents Label26 As Common.Controls.Label
    Friend WithEvents cboBookingStartTime As Common.Controls.ComboBox
    Friend WithEvents cboSensitivityType As Common.Controls.ComboBox
	Friend WithEvents pnlDaySensitivity As System.Windows.Forms.Panel
	Friend WithEvents pnlHoursSensitivity As System.Windows.Forms.Panel
    Friend WithEvents pnlDaysSensitivity As System.Windows.Forms.Panel
    Friend WithEvents lblOfBookingDate As Common.Controls.Label
    Friend WithEvents chkGroupPolicy As Common.Controls.CheckBox
    Friend WithEvents gbClient As System.Windows.Forms.GroupBox
    Friend WithEvents cbGroup As Common.Controls.CheckBox
    Friend WithEvents cbFirstContact As Common.Controls.CheckBox
    Friend WithEvents rdoAttendees As Common.Controls.RadioButton
    Friend WithEvents chkVisitorCheckIn As Common.Controls.CheckBox
    Friend WithEvents tabSummary As System.Windows.Forms.TabPage

End Class
