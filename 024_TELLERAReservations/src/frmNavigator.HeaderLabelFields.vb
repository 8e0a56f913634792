' Declares the labels, buttons, menu items and context menu that the navigator form uses, as one
' part of a partial class whose Inherits line makes the whole form derive from GenericForm. Every
' field is Friend WithEvents. Any method in the class can therefore handle a control's events
' through a Handles clause, and assigning a different control to the field moves those handlers
' onto it. Each field stays Nothing until a control is assigned, so its members cannot be used
' before then.
Partial Class frmNavigator
	Inherits TELLERA.Common.BaseObjects.GenericForm

	''' <summary>
	''' Friend access lets any code in the same assembly reach these controls, not only this form.
	''' The Label and Button types come from the shared TELLERA controls library, while the menus
	''' use standard Windows Forms classes.
	''' </summary>
	Friend WithEvents lblStatusReservationLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblPhoneLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblEventNameReservationLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingEventTimeLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingLocationLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingStatusLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingReservedTimeLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingEventNameLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingDateLabel As TELLERA.Common.Controls.Label
	''' <summary>
	''' MenuItem and ContextMenu are the older Windows Forms menu classes, so these items must sit
	''' in a MainMenu or ContextMenu tree, not a MenuStrip.
	''' </summary>
	Friend WithEvents mnuBookingExplodeCombination As System.Windows.Forms.MenuItem
	Friend WithEvents mnuServiceOrderNewUserDefinedField As System.Windows.Forms.MenuItem
	Friend WithEvents btnUpdateStatus As TELLERA.Common.Controls.Button
	Friend WithEvents btnUpdatePricing As TELLERA.Common.Controls.Button
	Friend WithEvents mnuReservationRemoveFromList As System.Windows.Forms.MenuItem
	Friend WithEvents lblSalesperson As TELLERA.Common.Controls.Label
	Friend WithEvents lblSalespersonLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblEventCoordinator As TELLERA.Common.Controls.Label
	Friend WithEvents lblEventCoordinatorLabel As TELLERA.Common.Controls.Label
	''' <summary>
	''' A ContextMenu appears only when it is assigned to a control's ContextMenu property or shown
	''' explicitly through its Show method.
	''' </summary>
	Friend WithEvents ctxOutlook As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuAddAppointment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationNewAttendee As System.Windows.Forms.MenuItem
	Friend WithEvents btnOutlook As TELLERA.Common.Controls.Button
	Friend WithEvents btnClose As TELLERA.Common.Controls.Button
	Friend WithEvents btnPropertiesClose As TELLERA.Common.Controls.Button
	Friend WithEvents lblBookingInvoiced As TELLERA.Common.Controls.Label
	Friend WithEvents lblServiceOrderInvoiced As TELLERA.Common.Controls.Label
	Friend WithEvents lblReservationInvoiced As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingSetupType As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingSetupTypeLabel As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingSetupCount As TELLERA.Common.Controls.Label
	Friend WithEvents lblBookingSetupCountLabel As TELLERA.Common.Controls.Label
    Friend WithEvents mnuReservationAddToCalendar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationSendInvitation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSendInvitation As System.Windows.Forms.MenuItem
    Friend WithEvents lblSOID As TELLERA.Common.Controls.Label
    Friend WithEvents lblSOIDLabel As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservationID As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservationIDLabel As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingID As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingIDLabel As TELLERA.Common.Controls.Label
    Friend WithEvents mnuCopyBookingsWizard As System.Windows.Forms.MenuItem
End Class
