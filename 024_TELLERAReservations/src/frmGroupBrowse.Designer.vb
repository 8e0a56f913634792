Partial Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents imgImages As System.Windows.Forms.ImageList
    Friend WithEvents mnuNewReservation As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxNew As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNewContact As System.Windows.Forms.MenuItem
    Friend WithEvents ctxGroup As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuGroupEdit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGroupNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGroupSelect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGroupNewReservation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGroupDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewGroup As System.Windows.Forms.MenuItem
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuPrintTransactionReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintStatements As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintContactSummary As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintStatusExceptions As System.Windows.Forms.MenuItem
    Friend WithEvents tmrDoubleClick As System.Windows.Forms.Timer
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents ctxGroupMore As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuWebUser As System.Windows.Forms.MenuItem
    Friend WithEvents ctxContactMore As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSetDefault As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContactEmail As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAssignToWebUsers As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVoidedTransactionReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAgeingReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGeneralLedgerDistribution As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContactWebUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContactCreateFromGroup As System.Windows.Forms.MenuItem
    Friend WithEvents opnImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ctxReservationWizardTemplates As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPrintImportFormat As System.Windows.Forms.MenuItem
    Friend WithEvents tabResults As System.Windows.Forms.TabPage
    Friend WithEvents pnlGroup As System.Windows.Forms.Panel
    Friend WithEvents pnlGroupItems As System.Windows.Forms.Panel
    Friend WithEvents dgvGroupItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlGroupItemsControl As System.Windows.Forms.Panel
    Friend WithEvents btnGroupItemsClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupItemNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnContactMore As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupItemDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupItemEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnViewAttachment As TELLERA.Common.Controls.Button
    Friend WithEvents tabGroups As System.Windows.Forms.TabControl
    Friend WithEvents tabContacts As System.Windows.Forms.TabPage
    Friend WithEvents tabProperties As System.Windows.Forms.TabPage
    Friend WithEvents tabReminders As System.Windows.Forms.TabPage
    Friend WithEvents tabComments As System.Windows.Forms.TabPage
    Friend WithEvents tabAttachments As System.Windows.Forms.TabPage
    Friend WithEvents tabUserDefinedFields As System.Windows.Forms.TabPage
    Friend WithEvents tabReservations As System.Windows.Forms.TabPage
    Friend WithEvents lblSplitterSeparator As TELLERA.Common.Controls.Label
    Friend WithEvents splGroups As System.Windows.Forms.Splitter
    Friend WithEvents pnlGroups As System.Windows.Forms.Panel
    Friend WithEvents grdResults As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlGroupControl As System.Windows.Forms.Panel
    Friend WithEvents btnGroupImport As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupEmail As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupTools As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupSelect As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupOpen As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupPrint As TELLERA.Common.Controls.Button
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabFilter As System.Windows.Forms.TabPage
    Friend WithEvents cboGroupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblGroupType As TELLERA.Common.Controls.Label
    Friend WithEvents btnGetData As TELLERA.Common.Controls.Button
    Friend WithEvents tabGroupsBase As System.Windows.Forms.TabControl
    Friend WithEvents gbContact As System.Windows.Forms.GroupBox
    Friend WithEvents txtContactState As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents txtContactCity As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblContactPhoneLabel As TELLERA.Common.Controls.Label
    Friend WithEvents txtContactEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents gbGroup As System.Windows.Forms.GroupBox
    Friend WithEvents txtGroupPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblGroupPhoneLabel As TELLERA.Common.Controls.Label
    Friend WithEvents cboEventCoordinator As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblEventCoordinator As TELLERA.Common.Controls.Label
    Friend WithEvents cboSalesperson As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblSalesperson As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroupState As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroupCity As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroupExternalReference As System.Windows.Forms.TextBox
    Friend WithEvents lblExternalReference As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroupEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroupName As System.Windows.Forms.TextBox
    Friend WithEvents lblGroupName As TELLERA.Common.Controls.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSearchFields As System.Windows.Forms.Panel
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoGroupContains As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoGroupStartsWith As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbDisplay As System.Windows.Forms.Panel
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoContacts As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoGroups As TELLERA.Common.Controls.RadioButton
    Friend WithEvents mnuResetFilter As TELLERA.Common.Controls.MenuItem
    Friend WithEvents chkContactInactive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkContactActive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkGroupInactive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkGroupActive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnExport As TELLERA.Common.Controls.Button
    Friend WithEvents grdExport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvExportData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnFilterClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnCount As TELLERA.Common.Controls.Button
    Friend WithEvents lblCount As TELLERA.Common.Controls.Label
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer

    Private intGroupID As Integer
    Private intContactID As Integer
    Private intGroupsHeight As Integer
    Private intLoadGroupID As Integer
    Private intRatePlanID As Integer
    Private intEventCoordinatorID As Integer
    Private intSalesCategoryID As Integer
    Private intSalesRepID As Integer
    Private intPayTypeID As Integer
    Private strGroupName As String
    Private strPhone As String
    Private strFax As String
    Private strPhoneLabel As String
    Private strFaxLabel As String
    Private strEmailAddress As String
    Private strBillingReference As String
    Private strPONumber As String
    Private strHelpKeyword As String
    Private strLiteTempContact As String
    Private blnContactRequired As Boolean
    Private blnContactSelected As Boolean
    Private blnNewGroupsChanged As Boolean
    Private blnDoubleClicked As Boolean
    Private blnSplitterHAutoSize As Boolean
    Private blnVIP As Boolean
    Private blnHotelingWizard As Boolean
    Private blnSaveGridView As Boolean
    Private dvwGroups As System.Data.DataView
    Private intLastSearchMethod As TELLERA.Common.Constants.GroupSearchMethod
    Private imgGroup As System.Drawing.Image
    Private imgGroupBad As System.Drawing.Image
    Private imgGroupWarning As System.Drawing.Image
    Private intPreviousListType As TELLERA.Common.Constants.GroupBrowseListType
    Private strFilter As String
    Private blnFillingGroups As Boolean
    Private enumGroupStatus As TELLERA.Common.Constants.GroupStatus
    Private _RefreshList As Boolean
    Private _AllowBadGroupSelection As Boolean
End Class
