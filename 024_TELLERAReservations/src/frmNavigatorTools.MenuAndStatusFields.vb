' Declares the controls that frmNavigatorTools, a GenericForm, keeps as fields: mostly
' TELLERA.Common.Controls types, plus a few standard Windows Forms panels, a text box and a timer.
' Each field is Friend WithEvents, so other code in the same assembly can reach it, and methods of
' the class can handle its events through Handles clauses. The fields hold Nothing until code in
' the class assigns controls to them.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Partial Public Class frmNavigatorTools
    Inherits GenericForm

    ''' <summary>
    ''' These are WithEvents fields, so assigning a new control to any of them moves every
    ''' Handles-bound handler from the old control to the new one, and assigning Nothing detaches
    ''' those handlers.
    ''' </summary>
    Friend WithEvents rdoChangeBookingMiscelleous As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoMoveBookings As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoCopyBookingDetails As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoAddBookingDetails As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoDeleteBookingDetails As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoAddItem As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoDeleteItem As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkInternalActivity As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkInternalNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboCancelReason As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnSelectAllCategories As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAllCategories As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAllResources As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAllResources As TELLERA.Common.Controls.Button
    Friend WithEvents lblOldStatus As TELLERA.Common.Controls.Label
    Friend WithEvents lblFlatChargeRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblCancelReason As TELLERA.Common.Controls.Label
    Friend WithEvents lblCancelNotes As TELLERA.Common.Controls.Label
    Friend WithEvents lblCancelWho As TELLERA.Common.Controls.Label
    Friend WithEvents chkUpdateReservationStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCopyReminders As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblBookingDetailItems As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingDetailItemsLine As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingDetails As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingDetailsLine As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomSpecificationsLine As TELLERA.Common.Controls.Label
    Friend WithEvents lblSearch As TELLERA.Common.Controls.Label
    Friend WithEvents lblSearchLine As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatus As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatusLine As TELLERA.Common.Controls.Label
    Friend WithEvents lblFloor As TELLERA.Common.Controls.Label
    Friend WithEvents lblSetupType As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The panels are plain System.Windows.Forms.Panel instances rather than TELLERA wrappers, so
    ''' they expose only the standard Panel members.
    ''' </summary>
    Friend WithEvents pnlSetupType As System.Windows.Forms.Panel
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents pnlCopyBookingDetailsHeader As System.Windows.Forms.Panel
    Friend WithEvents lblCopyBookingDetailsHeader As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, and only while Enabled is True,
    ''' so a Tick handler can update the form's controls directly without marshalling.
    ''' </summary>
    Friend WithEvents tmrNoBookingDetails As System.Windows.Forms.Timer
    Friend WithEvents chkCopyComments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlChangeRoomOptions As System.Windows.Forms.Panel
    Friend WithEvents pnlRoom As System.Windows.Forms.Panel
    ''' <summary>
    ''' txtRoomDescription is a standard TextBox, while txtTempRoomDescription is a TELLERA
    ''' RichTextBox, so code that treats the two alike must allow for their different types and
    ''' members.
    ''' </summary>
    Friend WithEvents txtRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblTempRoomDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents txtTempRoomDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents btnSearchRoom As TELLERA.Common.Controls.SearchButton
    Friend WithEvents rdoRoomSearch As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoSpecificRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkHideOldBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents numCopyToReservationID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents rdoCopyToReservationID As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoCopyToNewReservation As TELLERA.Common.Controls.RadioButton
    Friend WithEvents btnSearchCopyToReservationID As TELLERA.Common.Controls.SearchButton
End Class
