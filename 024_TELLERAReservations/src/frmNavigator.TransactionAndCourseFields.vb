' Declares the form's control fields: tab pages, panels, buttons, labels, grids, a timer, context
' menus and menu items. Each field is Friend WithEvents. Friend lets other code in the same
' assembly reach the control. WithEvents means any Handles clause on frmNavigator follows whatever
' object the field currently holds. Each field starts as Nothing, and using one before it is
' assigned throws a NullReferenceException.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data

Partial Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm


    Friend WithEvents tabTransactions As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, and only while Enabled is True, so its
    ''' handler can touch these controls directly.
    ''' </summary>
    Friend WithEvents tmrGroupAlert As System.Windows.Forms.Timer
    Friend WithEvents tabDrawings As System.Windows.Forms.TabPage
    Friend WithEvents btnDrawingDetach As TELLERA.Common.Controls.Button
    Friend WithEvents btnDrawingEdit As TELLERA.Common.Controls.Button
    Friend WithEvents mnuNewDrawing As System.Windows.Forms.MenuItem
    Friend WithEvents btnDrawingOpen As TELLERA.Common.Controls.Button
    Friend WithEvents btnReprintInvoice As TELLERA.Common.Controls.Button
    Friend WithEvents btnVoidInvoice As TELLERA.Common.Controls.Button
    ''' <summary>
    ''' These menus use the older ContextMenu and MenuItem types rather than ContextMenuStrip, so
    ''' their items raise Click and Popup rather than ToolStripItem events.
    ''' </summary>
    Friend WithEvents ctxNewTransaction As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNewPayment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewInvoice As System.Windows.Forms.MenuItem
    Friend WithEvents btnEditTransaction As TELLERA.Common.Controls.Button
    Friend WithEvents btnNewTransaction As TELLERA.Common.Controls.Button
    Friend WithEvents pnlTransactionControls As System.Windows.Forms.Panel
    Friend WithEvents btnDrawingNew As TELLERA.Common.Controls.Button
    Friend WithEvents ctxNewDrawing As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNewDrawingAttach As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewDrawingCreate As System.Windows.Forms.MenuItem
    Friend WithEvents pnlDrawingControls As System.Windows.Forms.Panel
    ''' <summary>
    ''' This item is typed as the library's own MenuItem rather than System.Windows.Forms.MenuItem,
    ''' so code that treats it like its neighbours must go by that type's members.
    ''' </summary>
    Friend WithEvents mnuReports As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents ctxReports As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSetupWorksheet As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTransactionReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuServiceOrders As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBanquetEventOrder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationConfirmation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfirmation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationNewInvoice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationNewPayment As System.Windows.Forms.MenuItem
    Friend WithEvents tabCourseInfo As System.Windows.Forms.TabPage
    Friend WithEvents pnlCourseInfo As System.Windows.Forms.Panel
    Friend WithEvents lblUnitValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblUnit As TELLERA.Common.Controls.Label
    Friend WithEvents lblCRNValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblCRN As TELLERA.Common.Controls.Label
    Friend WithEvents lblInstructorValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblInstructor As TELLERA.Common.Controls.Label
    Friend WithEvents lblTermValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblTerm As TELLERA.Common.Controls.Label
    Friend WithEvents lblCourseValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblCourse As TELLERA.Common.Controls.Label
    Friend WithEvents lblEnrollmentValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblEstimatedEnrollment As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' Despite its prefix, this is the shared DataGridView control, so code reading course dates
    ''' works with grid rows and cells, not ListView items.
    ''' </summary>
    Friend WithEvents lvwCourseDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnUpdateSIS As TELLERA.Common.Controls.Button
    Friend WithEvents lblReservationCrossListed As TELLERA.Common.Controls.Label
    Friend WithEvents dgvTransactions As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvReminders As Common.Controls.DataGridView
End Class
