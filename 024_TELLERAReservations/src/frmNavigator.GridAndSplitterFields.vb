' Declares controls for the frmNavigator form: data grids, buttons, labels, tab pages, panels,
' classic menu items, two split containers, three timers and a picture box. Every field is Friend
' and WithEvents, so other parts of the partial class can use the controls and handle their events
' with Handles clauses.
Imports TELLERA.Common.Controls
Imports TELLERA.Common

Partial Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new grid to it moves the Handles-bound handlers
    ''' to that grid, and while the field is Nothing no handler is attached.
    ''' </summary>
    Friend WithEvents dgvComments As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvProperties As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvAttachments As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvDrawings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblInvoiceAudit As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' These are classic ContextMenu and MenuItem types, not ToolStrip types, so items belong in
    ''' the MenuItems collections.
    ''' </summary>
    Friend WithEvents ctxNavigatorTools As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfirmationSettings As System.Windows.Forms.MenuItem
    Friend WithEvents btnPrintHistory As TELLERA.Common.Controls.Button
    Friend WithEvents splNavigator As System.Windows.Forms.SplitContainer
    Friend WithEvents splItems As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so handlers can touch these controls
    ''' directly, and it does not tick until it is started or Enabled is set.
    ''' </summary>
    Friend WithEvents tmrSetSplitters As System.Windows.Forms.Timer
    Friend WithEvents mnuHistory As System.Windows.Forms.MenuItem
    Friend WithEvents mnuApplyReservationDiscount As System.Windows.Forms.MenuItem

    Friend WithEvents tabEmail As System.Windows.Forms.TabPage
    Friend WithEvents dgvEmail As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnEmailView As TELLERA.Common.Controls.Button
    Friend WithEvents mnuBookingBanquetEventOrder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationAddRemindersComments As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookingAddRemindersComments As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookingGoToBook As System.Windows.Forms.MenuItem
    Friend WithEvents btnCourse As TELLERA.Common.Controls.Button
    Friend WithEvents lblBookingEventType As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingEventTypeLabel As TELLERA.Common.Controls.Label
    Friend WithEvents tabSelections As System.Windows.Forms.TabPage
    Friend WithEvents dgvSelections As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnSelectionsEdit As TELLERA.Common.Controls.Button
    Friend WithEvents tmrFromBook As System.Windows.Forms.Timer
    Friend WithEvents tmrForceInventoryCheck As System.Windows.Forms.Timer
    ''' <summary>
    ''' This is the standard Windows Forms PictureBox, not a TELLERA.Common control.
    ''' </summary>
    Friend WithEvents picSODPicture As System.Windows.Forms.PictureBox
    Friend WithEvents tabBillingReferenceAllocation As System.Windows.Forms.TabPage
    Friend WithEvents tabPONumberAllocation As System.Windows.Forms.TabPage
    Friend WithEvents dgvBillingReferenceAllocation As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnBillingReferenceAllocationEdit As TELLERA.Common.Controls.Button
    Friend WithEvents dgvPONumberAllocation As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnPONumberAllocationEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnBRAReset As TELLERA.Common.Controls.Button
End Class
