Partial Class frmDataExtractionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Friend WithEvents chkDisplayInBrowser As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnAdd As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents dgvFilter As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnResetFilter As TELLERA.Common.Controls.Button
    Friend WithEvents dgvFields As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblOpenInNavigator As TELLERA.Common.Controls.Label
    Friend WithEvents cboOpenInNavigator As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDisplayInBrowser As TELLERA.Common.Controls.Label
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboUser As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pikUsers As TELLERA.Common.Controls.Picker
    Friend WithEvents tabSort As System.Windows.Forms.TabPage
    Friend WithEvents btnOrderByMoveDown As TELLERA.Common.Controls.Button
    Friend WithEvents btnOrderByMoveUp As TELLERA.Common.Controls.Button
    Friend WithEvents dgvOrderBySelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvOrderByAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnOrderByRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnOrderByAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnOrderByRemoveSelected As TELLERA.Common.Controls.Button

    Friend WithEvents pnlFilterAvailable As System.Windows.Forms.Panel
    Friend WithEvents pnlFilterAddRemove As System.Windows.Forms.Panel
    Friend WithEvents pnlFilterSelected As System.Windows.Forms.Panel
    Friend WithEvents pnlOrderByAvailable As System.Windows.Forms.Panel
    Friend WithEvents pnlOrderByAddRemove As System.Windows.Forms.Panel
    Friend WithEvents pnlOrderBySelected As System.Windows.Forms.Panel
    Friend WithEvents pnlOrderByMoveUpDown As System.Windows.Forms.Panel

    Friend WithEvents pnlDisplayFieldsAvailable As System.Windows.Forms.Panel
    Friend WithEvents pnlDisplayFieldsAddRemove As System.Windows.Forms.Panel
    Friend WithEvents pnlDisplayFieldsSelected As System.Windows.Forms.Panel
    Friend WithEvents pnlDisplayFieldsMoveUpDown As System.Windows.Forms.Panel
    Friend WithEvents numTop As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkSelectTop As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlFieldSearch As System.Windows.Forms.Panel
    Friend WithEvents txtFieldSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblFieldSearch As TELLERA.Common.Controls.Label
    Friend WithEvents splDisplayFields As System.Windows.Forms.SplitContainer
    Friend WithEvents splFilter As System.Windows.Forms.SplitContainer
    Friend WithEvents splOrderBy As System.Windows.Forms.SplitContainer

    Friend WithEvents tabChart As System.Windows.Forms.TabPage
    Friend WithEvents pnlChart As System.Windows.Forms.Panel
    Friend WithEvents pnlChartType As System.Windows.Forms.Panel
    Friend WithEvents txtChartTitle As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboChartType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents chkShowLegend As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtHorizontalAxisTitle As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtVerticalAxisTitle As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents txtChartFooter As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboMarkerSize As TELLERA.Common.Controls.ComboBox
End Class
