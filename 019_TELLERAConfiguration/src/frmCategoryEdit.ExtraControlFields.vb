' Holds extra controls of the category edit form, an EditForm subclass, as Friend WithEvents
' fields, so Handles clauses can bind to their events and code in the same assembly can reach
' them, including a tab page with panels and an HTML editor.
Partial Class frmCategoryEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Friend WithEvents rdoBEOColumn1 As Common.Controls.RadioButton
    Friend WithEvents Label15 As Common.Controls.Label
    Friend WithEvents numMinAmount As Common.Controls.NumericTextBox
    Friend WithEvents chkAllowWeekendAdd As Common.Controls.CheckBox
    Friend WithEvents chkVisitor As Common.Controls.CheckBox
    Friend WithEvents tabVirtual As System.Windows.Forms.TabPage
    Friend WithEvents pnlVirtual As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents lblCutOffHours As Common.Controls.Label
End Class
