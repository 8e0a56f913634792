' Edits one resource row from a DataGridView and writes the changes back into that row's cells.
' The constructor stores the row and its category type. Load fills the controls from the cells.
' SetResourcePricing then shows only the price panels that the selected pricing method uses, and
' enables the pricing controls only for non-internal resources when the user has pricing access.
' Changing the pricing method or the Internal box reruns that layout. OK checks the two combos,
' copies the values back with the fields the chosen method does not use set to zero, and closes
' with DialogResult.OK, while Cancel closes without touching the row.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects

Public Class frmNavigatorToolsResourceDetails
    Inherits GenericForm

    ''' <summary>
    ''' Used only in FillForm, where a Kitting category passes False (any other category passes
    ''' True) when building the pricing-method and resource-block lists.
    ''' </summary>
    Private intCategoryType As CategoryType
    ''' <summary>
    ''' The row is edited in place, so the caller sees the saved values without reading anything
    ''' back from the form. Every column named in FillForm and SaveDetails must exist on it.
    ''' </summary>
    Private rResource As DataGridViewRow

    Public Sub New(ByVal r As DataGridViewRow, ByVal ctyCategoryType As CategoryType)
        InitializeComponent()
        rResource = r
        intCategoryType = ctyCategoryType
    End Sub

    ''' <summary>
    ''' Only the notes box is affected; special instructions stay editable, and the notes text is
    ''' saved on OK either way.
    ''' </summary>
    Public WriteOnly Property AllowNotesEdit() As Boolean
        Set(ByVal value As Boolean)
            txtNotes.Enabled = value
        End Set
    End Property

    Private Sub frmNavigatorToolsResourceDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Runs for both events so the panel layout follows the pricing method however its value
    ''' changes.
    ''' </summary>
    Private Sub cboPricingMethod_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPricingMethod.SelectionChangeCommitted, cboPricingMethod.SelectedValueValidated
        SetResourcePricing()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveDetails()
    End Sub

    Private Sub chkInternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInternal.CheckedChanged
        Try
            ' Checking Internal forces standard unit price and clears the price and discount.
            ' Unchecking does not restore them. SetResourcePricing then disables the pricing
            ' controls, because blnShowPricingInfo requires the resource not to be internal.
            If chkInternal.Checked Then
                'Set Pricing Method to "Standard Unit Price" and Unit Price to "0" 
                cboPricingMethod.SelectedValue = PricingMethod.StandardUnitPrice
                txtUnitPriceResource.Value = Nothing
                numDiscountPercent.Value = Nothing
            End If
            SetResourcePricing()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillForm()
        Try
            Me.Text = rResource.Cells("Description").Value & " - Details"
            AddSpellCheckControls(Me.txtNotes, Me.txtSpecialInstructions)
            ' For a Kitting category the second argument is False; for every other category it is
            ' True.
            Me.cboPricingMethod.DataSource = PricingMethods(False, Not intCategoryType = CategoryType.Kitting)
            Me.cboResourceBlock.DataSource = ResourceBlocks(Not intCategoryType = CategoryType.Kitting)

            ' Without inventory the block combo is disabled, but it is still loaded from the row
            ' and its value is saved back.
            If rResource.Cells("MaintainInventory").Value = 0 Then
                Me.lblResourceBlock.Enabled = False
                Me.cboResourceBlock.Enabled = False
            End If

            ' CDbl throws on a DBNull cell; ErrorHandler then handles it, and the controls after
            ' that point keep their default values.
            Me.numQuantity.Value = CDbl(rResource.Cells("Quantity").Value)
            Me.cboResourceBlock.SelectedValue = rResource.Cells("ResourceBlockID").Value
            Me.txtNotes.Text = Nz(rResource.Cells("Notes").Value, String.Empty)
            Me.txtSpecialInstructions.Text = Nz(rResource.Cells("SpecialInstructions").Value, String.Empty)
            ' Internal is set before the pricing values. If it is True, the CheckedChanged handler
            ' clears the price and discount, and the lines below then reload them from the row.
            Me.chkInternal.Checked = CBool(rResource.Cells("Internal").Value)
            Me.cboPricingMethod.SelectedValue = rResource.Cells("PricingMethodID").Value
            Me.numDiscountPercent.Value = CDbl(rResource.Cells("DiscountPercent").Value)
            Me.txtUnitPriceResource.Value = CDbl(rResource.Cells("UnitPrice").Value)
            Me.txtMinimumChargeResource.Value = CDbl(rResource.Cells("MinimumCharge").Value)
            Me.txtMaxChargeResource.Value = CDbl(rResource.Cells("MaxCharge").Value)
            Me.txtFlatAmountResource.Value = CDbl(rResource.Cells("FlatAmount").Value)
            Me.txtHalfDayPriceResource.Value = CDbl(rResource.Cells("HalfDayPrice").Value)
            Me.txtFullDayPriceResource.Value = CDbl(rResource.Cells("FullDayPrice").Value)
            Me.txtHoursResource.Value = CDbl(rResource.Cells("Hours").Value)
            ' Lays out the panels for the pricing method just loaded, since setting SelectedValue
            ' in code does not raise SelectionChangeCommitted.
            SetResourcePricing()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetResourcePricing()
        Try
            'Hide all the boxes
            Me.pnlUnitPriceResource.Visible = False
            Me.pnlHoursResource.Visible = False
            Me.pnlHourlyPriceResource.Visible = False
            Me.pnlHalfDayFullDayPriceResource.Visible = False
            Me.txtFlatAmountResource.TabStop = True
            ' CInt of an empty selection gives 0, which goes to whichever case, if any, has that
            ' value.
            Select Case CInt(cboPricingMethod.SelectedValue)
                Case PricingMethod.StandardUnitPrice
                    Me.pnlUnitPriceResource.Visible = True
                    Me.lblPriceResource.Text = "Unit Price:"
                Case PricingMethod.DiscountUnitPrice, PricingMethod.Hourly_PerHour, PricingMethod.Hourly_2HourSegments
                    Me.pnlUnitPriceResource.Visible = True
                    Me.pnlHourlyPriceResource.Visible = True
                    Me.lblPriceResource.Text = "Hourly Price:"
                    ' Stacks the hourly panel directly under the unit price panel.
                    Me.pnlHourlyPriceResource.Top = Me.pnlUnitPriceResource.Top + Me.pnlUnitPriceResource.Height
                Case PricingMethod.Hourly_NHours
                    Me.pnlUnitPriceResource.Visible = True
                    Me.pnlHourlyPriceResource.Visible = True
                    Me.pnlHoursResource.Visible = True
                    Me.lblPriceResource.Text = "Hourly Price:"
                    Me.pnlHourlyPriceResource.Top = Me.pnlUnitPriceResource.Top + Me.pnlUnitPriceResource.Height
                    ' Aligns the bottom of the hours panel with the bottom of the hourly panel and
                    ' brings it to the front. Example: with the hourly panel at Top 100 and Height
                    ' 60 and the hours panel 25 high, the hours panel's Top becomes 135, so both
                    ' end at 160. The flat amount leaves the tab order only in this case, and
                    ' SaveDetails writes 0 for it here.
                    Me.pnlHoursResource.Top = Me.pnlHourlyPriceResource.Top + (Me.pnlHourlyPriceResource.Height - Me.pnlHoursResource.Height)
                    Me.txtFlatAmountResource.TabStop = False
                    Me.pnlHoursResource.BringToFront()
                Case PricingMethod.Daily_PerUnitDailyCharge, PricingMethod.Daily_FirstDayPlusNextNFreeDays, _
                     PricingMethod.Daily_FirstDayPlusNextNftHalfDayFreeDays
                    pnlHalfDayFullDayPriceResource.Visible = True
                    pnlHoursResource.Visible = True
                    ' Daily methods keep the unit price panel hidden and put the hours panel under
                    ' the half-day/full-day panel.
                    pnlHoursResource.Top = pnlHalfDayFullDayPriceResource.Top + pnlHalfDayFullDayPriceResource.Height
            End Select
            ' Quantity, block, notes and instructions are not governed by this flag; only the
            ' pricing controls are.
            Dim blnShowPricingInfo As Boolean = (Not chkInternal.Checked AndAlso TELLERAUser.SecurityAccess(SecurityProcess.PricingInformation))
            lblPricingMethod.Enabled = blnShowPricingInfo
            cboPricingMethod.Enabled = blnShowPricingInfo
            lblDiscountPercent.Enabled = blnShowPricingInfo
            lblPriceResource.Enabled = blnShowPricingInfo
            txtUnitPriceResource.Enabled = blnShowPricingInfo
            numDiscountPercent.Enabled = blnShowPricingInfo
            pnlUnitPriceResource.Enabled = blnShowPricingInfo
            pnlHourlyPriceResource.Enabled = blnShowPricingInfo
            pnlHalfDayFullDayPriceResource.Enabled = blnShowPricingInfo
            pnlHoursResource.Enabled = blnShowPricingInfo
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SaveDetails()
        Try
            btnOK.Focus() 'Force any currently edited cell to commit its value

            ' Throwing sends the message through ErrorHandler and skips Close, so the dialog stays
            ' open and the row is left unchanged.
            If cboResourceBlock.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Time In Use is required.", TELLERAException)
            If cboPricingMethod.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Pricing Method is required.", TELLERAException)

            rResource.Cells("Quantity").Value = Me.numQuantity.Value
            rResource.Cells("ResourceBlockID").Value = Me.cboResourceBlock.SelectedValue
            rResource.Cells("Notes").Value = Me.txtNotes.Text
            rResource.Cells("SpecialInstructions").Value = Me.txtSpecialInstructions.Text
            rResource.Cells("Internal").Value = Me.chkInternal.Checked

            'Price Details
            rResource.Cells("PricingMethodID").Value = Me.cboPricingMethod.SelectedValue
            rResource.Cells("DiscountPercent").Value = Me.numDiscountPercent.Value

            ' Each listed branch writes all seven price cells and zeroes the ones its method does
            ' not use, so stale values from an earlier method are not kept. Example: switching
            ' from Hourly_PerHour with UnitPrice 50 to a daily method stores UnitPrice 0. A method
            ' not listed here leaves these cells as they were.
            Select Case CInt(Me.cboPricingMethod.SelectedValue)
                Case PricingMethod.StandardUnitPrice
                    rResource.Cells("UnitPrice").Value = Me.txtUnitPriceResource.Value
                    rResource.Cells("MinimumCharge").Value = 0
                    rResource.Cells("MaxCharge").Value = 0
                    rResource.Cells("FlatAmount").Value = 0
                    rResource.Cells("HalfDayPrice").Value = 0
                    rResource.Cells("FullDayPrice").Value = 0
                    rResource.Cells("Hours").Value = 0
                Case PricingMethod.DiscountUnitPrice, PricingMethod.Hourly_2HourSegments, PricingMethod.Hourly_PerHour
                    rResource.Cells("UnitPrice").Value = Me.txtUnitPriceResource.Value
                    rResource.Cells("MinimumCharge").Value = Me.txtMinimumChargeResource.Value
                    rResource.Cells("MaxCharge").Value = Me.txtMaxChargeResource.Value
                    rResource.Cells("FlatAmount").Value = Me.txtFlatAmountResource.Value
                    rResource.Cells("HalfDayPrice").Value = 0
                    rResource.Cells("FullDayPrice").Value = 0
                    rResource.Cells("Hours").Value = 0
                Case PricingMethod.Daily_FirstDayPlusNextNFreeDays, PricingMethod.Daily_FirstDayPlusNextNftHalfDayFreeDays, _
                     PricingMethod.Daily_PerUnitDailyCharge
                    rResource.Cells("UnitPrice").Value = 0
                    rResource.Cells("MinimumCharge").Value = 0
                    rResource.Cells("MaxCharge").Value = 0
                    rResource.Cells("FlatAmount").Value = 0
                    rResource.Cells("HalfDayPrice").Value = Me.txtHalfDayPriceResource.Value
                    rResource.Cells("FullDayPrice").Value = Me.txtFullDayPriceResource.Value
                    rResource.Cells("Hours").Value = Me.txtHoursResource.Value
                ' Like the other hourly methods, except that FlatAmount is zeroed and Hours is
                ' kept.
                Case PricingMethod.Hourly_NHours
                    rResource.Cells("UnitPrice").Value = Me.txtUnitPriceResource.Value
                    rResource.Cells("MinimumCharge").Value = Me.txtMinimumChargeResource.Value
                    rResource.Cells("MaxCharge").Value = Me.txtMaxChargeResource.Value
                    rResource.Cells("FlatAmount").Value = 0
                    rResource.Cells("HalfDayPrice").Value = 0
                    rResource.Cells("FullDayPrice").Value = 0
                    rResource.Cells("Hours").Value = Me.txtHoursResource.Value
            End Select
            ' DialogResult is set before Close so a caller using ShowDialog gets OK; the Cancel
            ' path never sets it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
