' Declares, as fields of a reservation edit form derived from the TELLERA EditForm base, the
' controls for discount notes and amount, billing, phone and fax labels, web template choice with
' a loading picture and label, a registration URL, video conferencing with a host location, and an
' estimated count.
Partial Class frmReservationEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' Each field is Friend WithEvents, so any method whose Handles clause names it is attached to
    ''' whichever instance the field holds, and assigning a new control moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnPONumberSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtReservationDiscountNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents lcbFaxLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents lcbPhoneLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents lcbAltFaxLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents lcbAltPhoneLabel As TELLERA.Common.Controls.LabelComboBox
    ''' <summary>
    ''' The four group boxes use the plain Windows Forms GroupBox, not a TELLERA control type.
    ''' </summary>
    Friend WithEvents gbBilling As System.Windows.Forms.GroupBox
    Friend WithEvents gbDiscountNotes As System.Windows.Forms.GroupBox
    Friend WithEvents gbBillTo As System.Windows.Forms.GroupBox
    Friend WithEvents gbEvent As System.Windows.Forms.GroupBox
    Friend WithEvents cboWebTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblWebTemplate As TELLERA.Common.Controls.Label
    Friend WithEvents btnGroupInfo As TELLERA.Common.Controls.Button
    Friend WithEvents numReservationDiscount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtRegistrationURL As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblRegicsURL As TELLERA.Common.Controls.Label
    Friend WithEvents chkVideoConference As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboHostLocation As TELLERA.Common.Controls.ComboBox
    ''' <summary>
    ''' Unlike every other label field here, this one is the plain Windows Forms Label.
    ''' </summary>
    Friend WithEvents lblHostLocation As System.Windows.Forms.Label
    Friend WithEvents picLoadingTemplates As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoadingTemplates As TELLERA.Common.Controls.Label
    Friend WithEvents lblEstimatedCount As TELLERA.Common.Controls.Label
End Class
