' Declares the controls and per-instance state of a form derived from GenericForm, and releases
' its component container on disposal. Dispose frees the container only when it exists and
' disposing is True, and its Finally block always hands the call on to the base form, even if that
' release throws. The other fields are form-level state: the group object, the selected navigator
' node, one Boolean and one DataView per data section, and a previous list type, each starting at
' its type's default.
Imports TELLERA.Common.Constants

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGroupNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, where managed objects such as the
            ' container must not be touched; the Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents tabGroupAudit As System.Windows.Forms.TabPage
    Friend WithEvents lblGroupSalesCategory As TELLERA.Common.Controls.Label
    Friend WithEvents lblSalesCategory As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroupChangedBy As TELLERA.Common.Controls.Label
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroupDateChanged As TELLERA.Common.Controls.Label
    Friend WithEvents Label24 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroupAddedBy As TELLERA.Common.Controls.Label
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroupDateAdded As TELLERA.Common.Controls.Label
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlParentFilter As System.Windows.Forms.Panel
    Friend WithEvents chkShowOldReservations As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowInactive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlGroupControls As System.Windows.Forms.Panel
    Friend WithEvents pnlContactControls As System.Windows.Forms.Panel
    Friend WithEvents btnContactEmail As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupEmail As TELLERA.Common.Controls.Button
    Friend WithEvents pnlAttachmentControls As System.Windows.Forms.Panel
    Friend WithEvents btnViewAttachment As TELLERA.Common.Controls.Button
    Friend WithEvents pnlReservationControls As System.Windows.Forms.Panel
    Friend WithEvents btnReassignReservations As TELLERA.Common.Controls.Button
    Friend WithEvents btnOpenReservation As TELLERA.Common.Controls.Button
    Friend WithEvents btnSetDefault As TELLERA.Common.Controls.Button
    ''' <summary>
    ''' ctxTools uses the older ContextMenu with MenuItem entries, while ctxTree uses
    ''' ContextMenuStrip with ToolStripMenuItem, so their items are built and shown through
    ''' different APIs.
    ''' </summary>
    Friend WithEvents ctxTools As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuCreateWebUserFromGroup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCreateContactFromGroup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCreateWebUserFromContact As System.Windows.Forms.MenuItem
    Friend WithEvents btnTools As TELLERA.Common.Controls.Button
    ''' <summary>
    ''' A DevExpress GridControl shows its rows through a view object; the GridView type is declared
    ''' separately as gvParentList.
    ''' </summary>
    Friend WithEvents grdParentList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvParentList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ctxTree As ContextMenuStrip
    Friend WithEvents DefaultSelectionOnOpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents lblGroupID As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label

#Region "Class Declarations"

    Private objGroup As Group

    ''' <summary>
    ''' Starts as Nothing until a node is assigned, so code reading it before any assignment gets
    ''' Nothing.
    ''' </summary>
    Private treSelectedNode As TELLERA.Common.Controls.GroupNavigatorNode
    ''' <summary>
    ''' Each section has its own flag, so one section can be marked without touching the others; all
    ''' start False.
    ''' </summary>
    Private blnGroupUpdated As Boolean
    Private blnContactsUpdated As Boolean
    Private blnRemindersUpdated As Boolean
    Private blnCommentsUpdated As Boolean
    Private blnAttachmentsUpdated As Boolean
    Private blnUDFsUpdated As Boolean
    Private blnReservationsUpdated As Boolean
    Private blnCalculationsUpdated As Boolean
    Private blnBillingReferencesUpdated As Boolean
    Private blnPONumbersUpdated As Boolean
    Private blnWebUsersUpdated As Boolean

    Private blnSaveGridView As Boolean

    ''' <summary>
    ''' These views start as Nothing until each is assigned.
    ''' </summary>
    Private dvwContacts As DataView
    Private dvwReminders As DataView
    Private dvwComments As DataView
    Private dvwAttachments As DataView
    Private dvwUDFs As DataView
    Private dvwReservations As DataView
    Private dvwCalculations As DataView
    Private dvwBillingReferences As DataView
    Private dvwPONumbers As DataView

    ''' <summary>
    ''' Holds a GroupBrowseListType value separate from any current setting and starts at that
    ''' type's default.
    ''' </summary>
    Private intPreviousListType As GroupBrowseListType

#End Region

End Class
