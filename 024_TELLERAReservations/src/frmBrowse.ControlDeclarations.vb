' Declares the form's controls as fields and inherits from the shared GenericForm base. Each field
' uses WithEvents, so handlers elsewhere in this partial class can attach to it through Handles
' clauses. Forms that derive from frmBrowse can still reach the Protected fields, but the Friend
' fields are reachable only within this assembly, so changing a modifier can break code in a
' subclass or elsewhere in the assembly. Assigning a new instance to a WithEvents field detaches
' the Handles-bound handlers from the old control and attaches them to the new one.
Partial Class frmBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Protected WithEvents chkIncludeCancelled As TELLERA.Common.Controls.CheckBox
    Friend WithEvents mnuCalendarAutoGetData As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSendInvitation As System.Windows.Forms.MenuItem
    Protected WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Protected WithEvents btnAdd As TELLERA.Common.Controls.Button
    Protected WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents mnuIncludeComboRoomComponents As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFilterBySpecificRoom As System.Windows.Forms.MenuItem
    Protected WithEvents cboBookingStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtFieldSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblFieldSearch As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' This grid is a DevExpress GridControl, unlike dgvItems, so its events and data binding
    ''' follow the DevExpress API.
    ''' </summary>
    Protected WithEvents dgvResults As DevExpress.XtraGrid.GridControl
    Protected WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Protected WithEvents pnlReservationQuickFilter As System.Windows.Forms.Panel
    Protected WithEvents pnlMenu As System.Windows.Forms.Panel
    Friend WithEvents mnuReview As TELLERA.Common.Controls.MenuItem
    ''' <summary>
    ''' This is a legacy ContextMenu holding MenuItem entries, while ctxServiceOrderReview is a
    ''' ContextMenuStrip holding ToolStripMenuItem entries, and their item types are not
    ''' interchangeable.
    ''' </summary>
    Friend WithEvents ctxReview As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSOMarkAsReviewed As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSOMarkAsUnreviewed As System.Windows.Forms.MenuItem
    Protected WithEvents gvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents splResults As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents mnuShowServiceOrderItems As System.Windows.Forms.MenuItem
    Friend WithEvents ctxServiceOrderReview As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarkAsReviewedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarkAsUnreviewedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeStateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChangeState As TELLERA.Common.Controls.MenuItem
    Friend WithEvents ctxFilterEdit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FilterEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChangeCalendarDayCountColor As System.Windows.Forms.MenuItem
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Protected WithEvents lblBookingStatus As TELLERA.Common.Controls.Label

End Class
