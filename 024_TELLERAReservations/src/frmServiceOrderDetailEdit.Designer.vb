Partial Class frmServiceOrderDetailEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabResource As System.Windows.Forms.TabPage
    Friend WithEvents tabActivity As System.Windows.Forms.TabPage
    Friend WithEvents tabAttendee As System.Windows.Forms.TabPage
    Friend WithEvents tabRoomCharge As System.Windows.Forms.TabPage
    Friend WithEvents tabNote As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboResource As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboPricingMethodResource As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboResourceBlock As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents Label23 As TELLERA.Common.Controls.Label
    Friend WithEvents Label25 As TELLERA.Common.Controls.Label
    Friend WithEvents Label27 As TELLERA.Common.Controls.Label
    Friend WithEvents Label29 As TELLERA.Common.Controls.Label
    Friend WithEvents Label32 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlHourlyPriceResource As System.Windows.Forms.Panel
    Friend WithEvents pnlUnitPriceResource As System.Windows.Forms.Panel
    Friend WithEvents pnlHalfDayFullDayPriceResource As System.Windows.Forms.Panel
    Friend WithEvents Label35 As TELLERA.Common.Controls.Label
    Friend WithEvents Label36 As TELLERA.Common.Controls.Label
    Friend WithEvents Label39 As TELLERA.Common.Controls.Label
    Friend WithEvents Label40 As TELLERA.Common.Controls.Label
    Friend WithEvents Label45 As TELLERA.Common.Controls.Label
    Friend WithEvents Label46 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlHourlyPriceRoom As System.Windows.Forms.Panel
    Friend WithEvents pnlUnitPriceRoom As System.Windows.Forms.Panel
    Friend WithEvents pnlHalfDayFullDayPriceRoom As System.Windows.Forms.Panel
    Friend WithEvents cboPricingMethodRoom As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblInvoiced As TELLERA.Common.Controls.Label
    Friend WithEvents pnlHoursResource As System.Windows.Forms.Panel
    Friend WithEvents lblPriceResource As TELLERA.Common.Controls.Label
    Friend WithEvents lblPriceRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblResourceDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblDiscountPercent As TELLERA.Common.Controls.Label
    Friend WithEvents lblPricingMethod As TELLERA.Common.Controls.Label
    Friend WithEvents pnlHoursRoom As System.Windows.Forms.Panel
    Friend WithEvents Label38 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDiscountPercentResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtUnitPriceResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtFullDayPriceResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtHalfDayPriceResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtMinimumChargeResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtMaxChargeResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtFlatAmountResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtHoursResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtDiscountPercentRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtUnitPriceRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtFullDayPriceRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtMaxChargeRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtHoursRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtHalfDayPriceRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtMinimumChargeRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtFlatAmountRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtQuantity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtSequenceResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtSequenceRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtSequenceNote As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtNotesResource As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtNotesActivity As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtNotesAttendee As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtNotesRoom As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtNotesNote As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtResource As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtActivity As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtName As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents chkInternalResource As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkInternalActivity As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkInternalNote As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblResourceBlock As TELLERA.Common.Controls.Label
    Friend WithEvents lblFlatChargeResource As TELLERA.Common.Controls.Label
    Friend WithEvents lblFlatChargeRoom As TELLERA.Common.Controls.Label
    Friend WithEvents txtRoomQuantity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlResource As System.Windows.Forms.Panel
    Friend WithEvents lblPricing As TELLERA.Common.Controls.Label
    Friend WithEvents lblPricingLine As TELLERA.Common.Controls.Label
    Friend WithEvents lblDiscountPercentRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblPricingMethodRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblPricingRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblPricingRoomLine As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPhone As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents tmrEnableResource As System.Windows.Forms.Timer
    Friend WithEvents txtCompanyName As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents numReservationDiscountResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblResourceReservationDiscount As TELLERA.Common.Controls.Label
    Friend WithEvents numReservationDiscountRoom As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblRoomReservationDiscount As TELLERA.Common.Controls.Label
    Friend WithEvents lblSpecialInstructionsResource As TELLERA.Common.Controls.Label
    Friend WithEvents txtSpecialInstructionsResource As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents pnlActivity As System.Windows.Forms.Panel
    Friend WithEvents pnlAttendee As System.Windows.Forms.Panel
    Friend WithEvents pnlRoomCharge As System.Windows.Forms.Panel
    Friend WithEvents pnlNotes As System.Windows.Forms.Panel
    Friend WithEvents tabSelections As System.Windows.Forms.TabPage
    Friend WithEvents pnlSelections As System.Windows.Forms.Panel
    Friend WithEvents chkCheckedIn As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkExternalAttendee As TELLERA.Common.Controls.CheckBox

    Private blnCheckInventory As Boolean
    Private blnShiftKey As Boolean
    Private blnActivated As Boolean
    Private blnSubItemsExist As Boolean
    Private blnSelections As Boolean
    Private intResourceID As Integer
    Private intSelectionsResourceID As Integer
    Private frmSelections As frmSelections
    Private ptrAutoScrollPosition As System.Drawing.Point
    Private gGrids As New List(Of System.Windows.Forms.DataGridView)
    Private objSelections As Selections
    Private strTempResource As String

    Public Sub New(ByVal objServiceOrderDetail As ServiceOrderDetail)
        MyBase.New(objServiceOrderDetail)
        InitializeComponent()
    End Sub

End Class
