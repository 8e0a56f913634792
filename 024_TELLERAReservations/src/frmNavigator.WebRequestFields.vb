' Declares the controls of the navigator form used for web request details, service order review
' and state, history filtering, email menus and a DevExpress child grid. WithEvents lets Handles
' clauses anywhere in this partial class bind to these fields. Each field stays Nothing until
' assigned. Reassigning one moves its Handles-bound handlers from the old control to the new one.
Imports TELLERA.Common.Controls
Imports System.Windows.Forms
Imports TELLERA.Common.BaseObjects

Partial Public Class frmNavigator
    Inherits GenericForm

    Friend WithEvents btnPOAReset As TELLERA.Common.Controls.Button
    Friend WithEvents lblBRAllocationLevel As TELLERA.Common.Controls.Label
    Friend WithEvents lblPOAllocationLevel As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The name differs by one letter from tabWebRequestDetail, which is a separate page field.
    ''' Check which one is meant before editing either.
    ''' </summary>
    Friend WithEvents tabWebRequestDetails As System.Windows.Forms.TabPage
    Friend WithEvents dgvWebRequestDetails As TELLERA.Common.Controls.DataGridView
    ''' <summary>
    ''' This TabControl's pages are separate fields here, so adding a page means declaring a field
    ''' and adding the page to its TabPages.
    ''' </summary>
    Friend WithEvents tabWebRequest As System.Windows.Forms.TabControl
    Friend WithEvents tabWebRequestDetail As System.Windows.Forms.TabPage
    Friend WithEvents tabWebRequestServices As System.Windows.Forms.TabPage
    Friend WithEvents tabWebRequestWebQuestions As System.Windows.Forms.TabPage
    Friend WithEvents pnlWebRequestDates As System.Windows.Forms.Panel
    Friend WithEvents dgvWebRequestDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvWebRequestCategories As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents txtWebRequestSODNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvWebRequestUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvWebRequestResources As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblWebUser As TELLERA.Common.Controls.Label
    Friend WithEvents lblWebUserLabel As TELLERA.Common.Controls.Label
    Friend WithEvents pnlHistoryOptions As System.Windows.Forms.Panel
    ''' <summary>
    ''' The History radio buttons share one container only if they are placed in the same parent,
    ''' such as pnlHistoryOptions, and only then do they clear each other.
    ''' </summary>
    Friend WithEvents rdoHistoryLevelOnly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoHistoryAll As TELLERA.Common.Controls.RadioButton
    Friend WithEvents lblServiceOrderReviewed As TELLERA.Common.Controls.Label
    Friend WithEvents lblSOReviewed As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' These review menu items use the classic MenuItem API, so they belong to a Menu or
    ''' ContextMenu, not to a ToolStrip.
    ''' </summary>
    Friend WithEvents mnuCommonMarkAsReviewed As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommonMarkAsUnreviewed As System.Windows.Forms.MenuItem
    Friend WithEvents pnlSODetails As System.Windows.Forms.Panel
    Friend WithEvents pnlSOState As System.Windows.Forms.Panel
    Friend WithEvents lblSOState As TELLERA.Common.Controls.Label
    Friend WithEvents lblServiceOrderState As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSOReviewed As System.Windows.Forms.Panel
    ''' <summary>
    ''' The email entries are ToolStripMenuItem objects, which is the item type a ContextMenuStrip
    ''' like ctxEmail holds.
    ''' </summary>
    Friend WithEvents ctxEmail As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EmailGroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailContactToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailWebUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAlerts As TELLERA.Common.Controls.MenuItem
    ''' <summary>
    ''' gvData and GridView1 are both GridView objects. A GridView shows rows only once it is
    ''' attached to a GridControl such as grdChildren, as its MainView or through a level.
    ''' </summary>
    Friend WithEvents grdChildren As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvData As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents mnuBookingNewUDF As System.Windows.Forms.MenuItem
	Friend WithEvents lblReservationVideoConference As TELLERA.Common.Controls.Label
	Friend WithEvents mnuReservationNewSplitter2 As System.Windows.Forms.MenuItem

End Class
