' Declares the controls of an edit form built on the shared EditForm base, each as a WithEvents
' field so that Handles clauses elsewhere in this partial class can bind to its events, and each
' as Friend, so other code in the same assembly can reach it directly.
Partial Class frmDataExtractionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents cboMarkerStyle As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents txtLegendFooter As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents txtLegendHeader As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents cboLegendAlignment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtFilterFieldSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxFilterEdit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FilterEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabUsers As System.Windows.Forms.TabPage
End Class
