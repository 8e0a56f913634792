' Declares the controls of a reservation-tools form as Friend WithEvents fields, in groups for
' copying a reservation, applying a reservation discount, managing attendees and choosing
' packages. Because each field is WithEvents, methods of the class can handle its events through
' Handles clauses. Friend access lets any code in the same assembly reach these controls directly.
Partial Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' WithEvents wraps each field in a property, so assigning a new control detaches the
    ''' Handles-bound handlers from the old instance and attaches them to the new one. Assigning
    ''' Nothing leaves no handlers attached.
    ''' </summary>
    Friend WithEvents pnlCopyToReservation As System.Windows.Forms.Panel
    Friend WithEvents pnlCopyReservationDetails As System.Windows.Forms.Panel
    Friend WithEvents rdoCopyBookings As TELLERA.Common.Controls.RadioButton
    Friend WithEvents lblCopyBookings As TELLERA.Common.Controls.Label
    Friend WithEvents chkItemsHideOldBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkItemsHideCancelledBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnDeleteAttendee As TELLERA.Common.Controls.Button
    Friend WithEvents pnlDeleteItemResources As System.Windows.Forms.Panel
    Friend WithEvents chkCopyDrawings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCopyAttachments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCopyUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlReservationDiscount As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The discount grid has select-all and unselect-all buttons declared beside it, and those
    ''' buttons can only act on rows this grid holds.
    ''' </summary>
    Friend WithEvents dgvReservationDiscountBookingDetails As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboReservationDiscountCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents numReservationDiscount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents btnReservationDiscountUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnReservationDiscountSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents txtReservationDiscountNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDetails As TELLERA.Common.Controls.Button
    Friend WithEvents dgvAttendees As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' Unlike most fields here, this one uses the standard Windows Forms TextBox type, so code
    ''' using it sees only standard TextBox members.
    ''' </summary>
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents chkShowInactive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnImportAttendees As TELLERA.Common.Controls.Button
    ''' <summary>
    ''' OpenFileDialog is a component rather than a control, so it appears only when shown through
    ''' its ShowDialog method.
    ''' </summary>
    Friend WithEvents opnAttendees As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnPrintImportFormat As TELLERA.Common.Controls.Button
    Friend WithEvents pnlReviewed As System.Windows.Forms.Panel
    Friend WithEvents chkReviewed As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlState As System.Windows.Forms.Panel
    Friend WithEvents cboState As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlService As System.Windows.Forms.Panel
    Friend WithEvents chkCopyInactive As TELLERA.Common.Controls.CheckBox
    ''' <summary>
    ''' The tab control keeps one page visible at a time, so controls on the hidden page stay in
    ''' memory but are not displayed.
    ''' </summary>
    Friend WithEvents tabResourcesPackages As System.Windows.Forms.TabControl
    Friend WithEvents tabResources As System.Windows.Forms.TabPage
    Friend WithEvents tabPackages As System.Windows.Forms.TabPage
    Friend WithEvents dgvPackagesSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvPackagesAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnPackagesAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnPackagesRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnPackagesRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents chkCopyBookingDetailsCopyInactive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label25 As TELLERA.Common.Controls.Label
    Friend WithEvents numPackageQuantity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkSendConfirmation As TELLERA.Common.Controls.CheckBox

End Class
