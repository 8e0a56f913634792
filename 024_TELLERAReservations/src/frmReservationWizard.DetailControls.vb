' Declares the control fields that make up the detail area of the reservation wizard form, as one
' part of a partial class whose other parts create, lay out and use these controls. Every field is
' declared WithEvents, so any method in the class with a Handles clause naming one of them is
' wired to its events. The fields start as Nothing, and each must be assigned before it is used.
Imports TELLERA.Common.BaseObjects

Partial Class frmReservationWizard
    Inherits GenericForm

#Region " Windows Form Designer generated code "

#Region " Variables "
    ''' <summary>
    ''' In Visual Basic, assigning a new instance to a WithEvents field detaches the Handles-based
    ''' handlers from the old control and attaches them to the new one. Replacing any of these
    ''' controls at run time therefore keeps its event wiring.
    ''' </summary>
    Friend WithEvents lblNextDay As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The only grid in this set. Anything that fills or reads it must first check that the field
    ''' has been assigned, because it is Nothing until then.
    ''' </summary>
    Friend WithEvents dgvConflictDetails As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblFloor As TELLERA.Common.Controls.Label
    Friend WithEvents lblSource As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSetup As System.Windows.Forms.Panel
    Friend WithEvents pnlSetupTeardown As System.Windows.Forms.Panel
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents lblSalesperson As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventCoordinator As TELLERA.Common.Controls.Label
    Friend WithEvents lblPaymentType As TELLERA.Common.Controls.Label
    Friend WithEvents lblPricingPlan As TELLERA.Common.Controls.Label
    Friend WithEvents lblCalendarStyle As TELLERA.Common.Controls.Label
    Friend WithEvents cboCalendarStyle As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSetupTeardown As TELLERA.Common.Controls.ComboBox
    ''' <summary>
    ''' One TabControl whose pages are declared below: setup, billing, other, virtual and comment.
    ''' Adding or removing a page also means changing where these pages are added to its TabPages
    ''' collection.
    ''' </summary>
    Friend WithEvents tabPanel3 As System.Windows.Forms.TabControl
    Friend WithEvents tabSetup As System.Windows.Forms.TabPage
    Friend WithEvents tabBilling As System.Windows.Forms.TabPage
    Friend WithEvents tabOther As System.Windows.Forms.TabPage
    Friend WithEvents tabVirtual As System.Windows.Forms.TabPage
    Friend WithEvents btnSearchWebUser As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtWebUser As System.Windows.Forms.TextBox
    Friend WithEvents lblWebUser As TELLERA.Common.Controls.Label
    Friend WithEvents txtSetupNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblSetupNotes As TELLERA.Common.Controls.Label
    Friend WithEvents tabComment As System.Windows.Forms.TabPage
    Friend WithEvents lblLiteComment As TELLERA.Common.Controls.Label
    Friend WithEvents txtComment As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtAddBookingsSetupNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblAddBookingsSetupNotes As TELLERA.Common.Controls.Label
    Friend WithEvents btnResetWebUser As TELLERA.Common.Controls.Button
    ''' <summary>
    ''' A numeric text box from the common controls library, not a standard WinForms TextBox. Any
    ''' code that reads its value depends on that library's API.
    ''' </summary>
    Friend WithEvents numEstimatedCount As TELLERA.Common.Controls.NumericTextBox
    ''' <summary>
    ''' Many of the picture boxes from here onward share a name suffix with a label or input. Their
    ''' pairing is set only where they are used, not by the declarations.
    ''' </summary>
    Friend WithEvents picEventName As System.Windows.Forms.PictureBox
    Friend WithEvents picReservationSource As System.Windows.Forms.PictureBox
    Friend WithEvents picEventType As System.Windows.Forms.PictureBox
    Friend WithEvents picGroup As System.Windows.Forms.PictureBox
    Friend WithEvents picFirstContactPhone As System.Windows.Forms.PictureBox
    Friend WithEvents picFirstContactFax As System.Windows.Forms.PictureBox
    Friend WithEvents picFirstContactEmailAddress As System.Windows.Forms.PictureBox
    Friend WithEvents picSecondContactTemp As System.Windows.Forms.PictureBox
    Friend WithEvents picSecondContact As System.Windows.Forms.PictureBox
    Friend WithEvents picFirstContactTemp As System.Windows.Forms.PictureBox
    Friend WithEvents picFirstContact As System.Windows.Forms.PictureBox
    Friend WithEvents picSetupCount As System.Windows.Forms.PictureBox
    Friend WithEvents picSetupType As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' An ImageList can supply images to the controls that are assigned to use it.
    ''' </summary>
    Friend WithEvents imgFields As System.Windows.Forms.ImageList
    Friend WithEvents picSalesCategory As System.Windows.Forms.PictureBox
    Friend WithEvents picBillingReference As System.Windows.Forms.PictureBox
    Friend WithEvents picRatePlan As System.Windows.Forms.PictureBox
    Friend WithEvents picSalesPerson As System.Windows.Forms.PictureBox
    Friend WithEvents picPONumber As System.Windows.Forms.PictureBox
    Friend WithEvents picPaymentType As System.Windows.Forms.PictureBox
    Friend WithEvents picEstimatedCount As System.Windows.Forms.PictureBox
    Friend WithEvents picEventCoordinator As System.Windows.Forms.PictureBox
    Friend WithEvents picCalendarStyle As System.Windows.Forms.PictureBox
    Friend WithEvents picWebUser As System.Windows.Forms.PictureBox
    Friend WithEvents btnPONumberSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents pnlWizardBase As System.Windows.Forms.Panel
    Friend WithEvents rdoSpecificRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoBestFit As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoStandard As TELLERA.Common.Controls.RadioButton
    ''' <summary>
    ''' This menu item uses the common controls library type, while the two items below use the
    ''' standard WinForms MenuItem. Code that handles them cannot treat them as one type.
    ''' </summary>
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    ''' <summary>
    ''' This uses the classic WinForms ContextMenu rather than ContextMenuStrip, so only MenuItem
    ''' entries can be added to it.
    ''' </summary>
    Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu

    ''' <summary>
    ''' This is the only Protected field here, while the others are Friend. Derived forms can reach
    ''' it and attach handlers to it, even from outside this assembly.
    ''' </summary>
    Protected WithEvents mnuOptionsStandardSearch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuShowAvailableAllDay As System.Windows.Forms.MenuItem
#End Region

#End Region
End Class
