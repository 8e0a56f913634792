' Declares the controls behind frmNavigator's tabs, as one part of a partial class built on
' GenericForm: new, edit, delete and view buttons for reminders, comments, attachments and
' user-defined fields, plus properties, history, tools and print buttons. It also declares the
' grouping panels, a list context menu with expand, collapse and booking-change wizard items, and
' the labels that show booking fields. It holds declarations only, with no logic.
Partial Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls, not just the form.
    ''' WithEvents means a Handles clause on one of them binds to whatever object the field holds at
    ''' the time, and assigning a new object moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnReminderEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnReminderNew As TELLERA.Common.Controls.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCommentDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnCommentEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnCommentNew As TELLERA.Common.Controls.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnAttachmentDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnAttachmentEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnAttachmentNew As TELLERA.Common.Controls.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnUserDefinedFieldDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnUserDefinedFieldEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnUserDefinedFieldNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnPropertiesEdit As TELLERA.Common.Controls.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnHistoryView As TELLERA.Common.Controls.Button
    Friend WithEvents btnTools As TELLERA.Common.Controls.Button
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents btnSelectInTree As TELLERA.Common.Controls.Button
    ''' <summary>
    ''' MenuItem and ContextMenu belong to the older Windows Forms menu API. These items can be
    ''' hosted only by a ContextMenu or MainMenu, not by a ContextMenuStrip.
    ''' </summary>
    Friend WithEvents mnuServiceOrderPrint As System.Windows.Forms.MenuItem
    Friend WithEvents btnAttachmentView As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents btnPropertiesPrint As TELLERA.Common.Controls.Button
    Friend WithEvents pnlSummaryControls As System.Windows.Forms.Panel
    Friend WithEvents pnlPropertiesControls As System.Windows.Forms.Panel
    Friend WithEvents mnuChangeBookingDateTimeWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChangeBookingMiscellaneousWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChangeBookingStatusWizard As System.Windows.Forms.MenuItem
    Friend WithEvents ctxList As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuListNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuListEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuListDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuListPrint As System.Windows.Forms.MenuItem
    Friend WithEvents lblInvoiced As TELLERA.Common.Controls.Label
    Friend WithEvents mnuExpand As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCollapse As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' These labels use the common Label type rather than the System.Windows.Forms one, like the
    ''' other labels here.
    ''' </summary>
    Friend WithEvents lblSOTime As TELLERA.Common.Controls.Label
    Friend WithEvents lblSOService As TELLERA.Common.Controls.Label
    Friend WithEvents lblSOCategory As TELLERA.Common.Controls.Label
    Friend WithEvents lblSOLocation As TELLERA.Common.Controls.Label
    Friend WithEvents lblSODate As TELLERA.Common.Controls.Label
    Friend WithEvents lblSOStatus As TELLERA.Common.Controls.Label

#End Region

End Class
