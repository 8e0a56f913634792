Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls


Partial Class frmBrowse
    Inherits GenericForm

    Friend WithEvents mnuPrintServiceOrderList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintServiceOrders As System.Windows.Forms.MenuItem
    Protected WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Protected WithEvents mcbBrowse As MenuComboBox
    Protected WithEvents lblBrowseFor As TELLERA.Common.Controls.Label
    Protected WithEvents Label16 As TELLERA.Common.Controls.Label
    Protected WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Protected WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Protected WithEvents txtContact As System.Windows.Forms.TextBox
    Protected WithEvents lblFirstContact As TELLERA.Common.Controls.Label
    Protected WithEvents lblGroup As TELLERA.Common.Controls.Label
    Protected WithEvents txtGroup As System.Windows.Forms.TextBox
    Protected WithEvents cboGroup As AutoCompleteComboBox
    Protected WithEvents txtEventName As System.Windows.Forms.TextBox

    Protected WithEvents btnGroupSearch As SearchButton
    Protected WithEvents cboRoom As TELLERA.Common.Controls.ComboBox
    Protected WithEvents lblRoom As TELLERA.Common.Controls.Label
    Protected WithEvents cboResource As TELLERA.Common.Controls.ComboBox
    Protected WithEvents lblResource As TELLERA.Common.Controls.Label
    Protected WithEvents lblCategory As TELLERA.Common.Controls.Label
    Friend WithEvents ctxOutlook As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuAddAppointment As System.Windows.Forms.MenuItem
    Protected WithEvents mnuAllRecordsWarning As System.Windows.Forms.MenuItem
    Protected WithEvents mnuRefresh As TELLERA.Common.Controls.MenuItem
    Protected WithEvents btnQuickFilterReset As TELLERA.Common.Controls.Button
    Protected WithEvents btnAdvancedFilter As TELLERA.Common.Controls.Button
    Protected WithEvents btnFilterReset As TELLERA.Common.Controls.Button
    Protected WithEvents btnQuickFilter As TELLERA.Common.Controls.Button
    Protected WithEvents pnlQuickReset As System.Windows.Forms.Panel
    Protected WithEvents pnlFilterReset As System.Windows.Forms.Panel
    Protected WithEvents btnFilter As TELLERA.Common.Controls.Button
    Protected WithEvents pnlResultsMenu As System.Windows.Forms.Panel
    Protected WithEvents mnuOutlook As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Button5 As TELLERA.Common.Controls.Button
    Friend WithEvents Button6 As TELLERA.Common.Controls.Button
    Friend WithEvents Button7 As TELLERA.Common.Controls.Button
    Protected WithEvents mnuEmail As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button3 As TELLERA.Common.Controls.Button
    Friend WithEvents Button4 As TELLERA.Common.Controls.Button
    Friend WithEvents Button8 As TELLERA.Common.Controls.Button
    Friend WithEvents Button9 As TELLERA.Common.Controls.Button
    Protected WithEvents mnuExport As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button10 As TELLERA.Common.Controls.Button
    Friend WithEvents Button11 As TELLERA.Common.Controls.Button
    Friend WithEvents Button12 As TELLERA.Common.Controls.Button
    Protected WithEvents mnuPrint As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button13 As TELLERA.Common.Controls.Button
    Friend WithEvents Button14 As TELLERA.Common.Controls.Button
    Friend WithEvents Button15 As TELLERA.Common.Controls.Button
    Protected WithEvents mnuOptionsDateTime As System.Windows.Forms.MenuItem
    Protected WithEvents mnuNumber As System.Windows.Forms.MenuItem
End Class
