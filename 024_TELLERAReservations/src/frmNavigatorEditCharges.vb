Imports TELLERA.Common.Constants

Public Class frmNavigatorEditCharges

    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Declarations "

    Public ReadOnly Property DataChanged() As Boolean
        Get
            Return blnDataChanged
        End Get
    End Property

#Region " Form Based Variables "

    Private intReservationID As Integer         ' Supplied by the calling form, this cannot be 0.
    Private intBookingID As Integer             ' Supplied by the calling form, this may be 0.
    Private intSelectedBookingID As Integer     ' Private variable (not supplied).
    Private intCategoryID As Integer            ' Supplied by the calling form, and may be 0.
    Private blnDataChanged As Boolean = False   ' Private variable indicating when data has changed.
    Private blnSaveCharges As Boolean           ' Indicates pending charges that need to be saved.
    Private sngPercent As Single                ' Valid percent as entered by the user.
    Private blnUsePercent As Boolean            ' Flag indicating pending conversion to percent.
    Private intPricingColumn As Integer         ' Last accessed column before clicking on a new row.

#End Region

#End Region
#Region " Functions & Subroutines "

#Region " Event Subroutines "

    ''' <summary>
    ''' Recorded for tmrEditNextCell, which reopens this column on the next row entered.
    ''' </summary>
    Private Sub dgvPricing_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellEndEdit

        Try
            ' Last accessed column before clicking on a new row.
            intPricingColumn = e.ColumnIndex
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' RowEnter starts this 1 ms timer so the tick runs after the grid has finished moving to the
    ''' new row. The tick puts the current cell in the column last edited on the previous row and
    ''' opens it for editing.
    ''' </summary>
    Private Sub tmrEditNextCell_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEditNextCell.Tick

        Try
            ' Disable the timer to shut the thing off until it is needed again.
            tmrEditNextCell.Enabled = False
            ' Reenable any editing capability on the new cell.
            If intPricingColumn Then
                dgvPricing.CurrentCell = dgvPricing.RowSelected.Cells(intPricingColumn)
                dgvPricing.BeginEdit(True)
            End If
            ' Cleared so that entering another row without an edit in between does not jump to a
            ' stale column.
            intPricingColumn = 0
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Unload this form.
        Me.Close()

    End Sub

    Private Sub frmNavigatorEditCharges_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Fill the form with appropriate data.
        Call FillForm()

    End Sub

    ''' <summary>
    ''' Pending edits are saved on close. The hold open flag is then cleared whatever its value was
    ''' when the form opened.
    ''' </summary>
    Private Sub frmNavigatorEditCharges_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Focus moves off the grid first so that a cell still being edited is committed, and its
        ' change flagged, before SaveCharges runs.
        btnClose.Focus()

        ' If any information has changed but has not been saved, then save it.
        Call SaveCharges(False)

        ' Disable the hold open flag.
        TELLERA.Common.DataAccessComponent.PersistConnection = False

    End Sub

    ''' <summary>
    ''' Also handles SelectedValueValidated, so either event reloads the list and saves pending
    ''' edits first.
    ''' </summary>
    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectionChangeCommitted, cboCategory.SelectedValueValidated

        Call FillListCharges()

    End Sub

    ''' <summary>
    ''' Saves pending edits, then recomputes the totals from the stored figures.
    ''' </summary>
    Private Sub btnRecalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecalculate.Click

        Call FillListCharges(True)

    End Sub

    Private Sub dgvPricing_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellEnter

        Call HighlightRelatedCharges()

    End Sub

    Private Sub dgvPricing_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPricing.DataError

        Try
            ' Test the datatype of the error.
            If TypeOf e.Exception Is System.FormatException OrElse TypeOf e.Exception Is System.ArgumentException Then

                ' Ignore the 'Object reference not set to an instance of an object' in the Pricing Method (ComboBoxColumn) if a FormatException condition exists.
                ' If no other Formatting errors exist in the Data Grid then re-enable the exception handler back to the Generic Error Handler.
                If TypeOf dgvPricing.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                    Exit Sub
                End If

            End If

            ' Second half of the percent entry. The number kept by dgvPricing_CellParsing replaces
            ' the text that failed to parse, and the flag is cleared so only one error is absorbed
            ' per entry.
            If dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso blnUsePercent Then

                ' Reset the percent variables.
                blnUsePercent = False

                ' Place the value back into the incorrect cell.
                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = sngPercent

                ' Ignore the error.
                e.Cancel = False

            ElseIf TypeOf e.Exception Is System.FormatException Then

                ' Pop open the error handler here because we are not routing it through the generic error handler.
                Call TELLERA.Common.Globals.Functions.ErrorHandler(e.Exception, False)

                ' Popup an error to the user that explains what the problem is.
                If e.ColumnIndex = dgvPricing.Columns("Quantity").Index Then
                    Throw New System.Exception("Value must be a numeric value between " & -999999 & " and " & 999999 & ".", TELLERA.Common.Globals.Variables.TELLERAException)
                Else
                    Throw New System.Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERA.Common.Globals.Variables.TELLERAException)
                End If

            Else

                ' Handle other errors.
                Throw e.Exception

            End If
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvPricing_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellValueChanged

        ' This handler writes cells itself, which raises this event again. The static flag makes
        ' those nested calls return at once, so only the user's change is processed.
        Static blnAlreadyFiredOnce As Boolean

        Try

            ' Make certain the already fired once does not cause a circular loop.
            If blnAlreadyFiredOnce Then Exit Sub

            ' Block reentrant calls until this procedure has finished.
            blnAlreadyFiredOnce = True

            ' Set the right new value for the price and pricing type.
            If e.RowIndex >= 0 Then

                If e.ColumnIndex = dgvPricing.Columns("Pricing Method").Index Then
                    Dim strCategoryType = dgvPricing.Rows(e.RowIndex).Cells("ResourceCategoryTypeCode").Value.ToString
                    ' Ensure users can not set a category to do a room(s) or resuorce by Service Order Time.
                    If strCategoryType = "ROM" OrElse strCategoryType = "RES" Then
                        ' Get the current category's pricing method by name.
                        Dim strPriceMethod = TELLERA.Common.Globals.Functions.Nz(dgvPricing.Rows(e.RowIndex).Cells("Pricing Method").Value, String.Empty).ToString
                        ' Service time methods are not allowed for room and resource lines.
                        ' Setting "Unit" here does not re-enter this handler because of the guard,
                        ' so the Select Case below reads "Unit" and applies the Unit defaults.
                        If strPriceMethod = "Hourly (Service Time)" OrElse strPriceMethod = "Half Day/Full Day (Service Time)" Then
                            dgvPricing.Rows(e.RowIndex).Cells("Pricing Method").Value = "Unit"
                            MessageBox.Show("Pricing Method by Service Order Time not valid for this Category.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                    ' Get the current category's pricing method by name.
                    Select Case TELLERA.Common.Globals.Functions.Nz(dgvPricing.Rows(e.RowIndex).Cells("Pricing Method").Value, String.Empty).ToString
                        Case "Unit"
                            ' Get the ItemID for that category.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.Unit
                            ' Pricing variables for a 'Unit Price' based pricing.
                            dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                        Case "Hourly (Reserved Time)"
                            ' Get the ItemID for that category.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.ResrvdHourly
                            ' Pricing variables for a 'Hourly' reserved time based pricing.
                            dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                        Case "Hourly (Event Time)"
                            ' Get the ItemID for that category.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.EventHourly
                            ' Pricing variables for a 'Hourly' event (reserved time) based pricing.
                            dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                        Case "Hourly (Service Time)"
                            ' Get the ItemID for that category.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.ServiceHourly
                            ' Pricing variables for a 'Hourly' service based pricing.
                            dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                        Case "Hourly (Specific)"
                            ' Get the ItemID for that category.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlySpecific
                            ' Pricing variables for a 'Hourly' specific pricing.
                            dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0

                        Case "Half Day/Full Day (Reserved Time)"
                            ' Assign the ItemID.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.ResrvdHalfOrFullDay
                            dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0

                        Case "Half Day/Full Day (Event Time)"
                            ' Assign the ItemID.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.EventHalfOrFulLDay
                            dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0

                        Case "Half Day/Full Day (Service Time)"
                            ' Assign the ItemID.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.ServiceHalfOrFullDay
                            dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0

                        Case "(none)"
                            ' Resets and disables.
                            ' Assign the ItemID.
                            dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.ZeroPrice
                            dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Discount").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                            dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                    End Select

                    ' Update the readonly properties for every cell in that row.
                    Call SetReadOnlyPricingCells()
                End If

                ' Set the edited status.
                dgvPricing.Rows(e.RowIndex).Cells("Edited").Value = 1

                ' Ensure that their are is never a null value entered into the field.
                If TELLERA.Common.Globals.Functions.IsNull(dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then

                    ' Replace NULLS with a value of zero.
                    dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0

                Else

                    ' Don't change quantity and Pricing Method columns
                    If e.ColumnIndex <> dgvPricing.Columns("Quantity").Index AndAlso _
                       e.ColumnIndex <> dgvPricing.Columns("Pricing Method").Index Then
                        ' Error checking for all other cells besides the Quanitity cell
                        If dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse _
                            dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999 Then
                            dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0

                            MessageBox.Show("Value must be a numeric value between 0 and " & 999999 & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        ' Error checking for Quantity cell
                        If e.ColumnIndex <> dgvPricing.Columns("Pricing Method").Index AndAlso _
                            (dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < -999999 OrElse _
                                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999) Then
                            dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0

                            MessageBox.Show("Value must be a numeric value between " & -999999 & " and " & 999999 & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
                ' Enable the save state and the recalculate button.
                blnSaveCharges = True
                ' The totals stay greyed out until Recalculate runs, which marks them as out of
                ' date. CalculateTotals enables them again.
                btnRecalculate.Enabled = True
                txtTotalCharges.Enabled = False
                txtDiscount.Enabled = False
                txtNetCharges.Enabled = False
            End If

            ' Reset the variable.
            blnAlreadyFiredOnce = False
        Catch ex As Exception
            blnAlreadyFiredOnce = False
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvPricing_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvPricing.Sorted

        ' Cell read only state is reapplied after a sort. Above 250 rows this pass is skipped, and
        ' each row gets its state only when entered, through dgvPricing_RowEnter.
        Try

            ' Read Only Pricing Cells function 
            If dgvPricing.Rows.Count <= 250 Then
                ' Enable input toggle
                For Each dvRow As DataGridViewRow In dgvPricing.Rows
                    Call SetReadOnlyPricingCells(dvRow.Index)
                Next

            End If

            ' Highlighte information related to the current booking.
            Call HighlightRelatedCharges()

        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' First half of the percent entry. Text such as "15%" is kept as 15 with the flag set, and the
    ''' parse that then fails on the "%" is turned into a stored value by dgvPricing_DataError.
    ''' </summary>
    Private Sub dgvPricing_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles dgvPricing.CellParsing

        Try
            ' Part of a two-step process sets the discount to a percent as necessary.
            If dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso e.Value.ToString.Contains("%") AndAlso IsNumeric(e.Value.ToString.Replace("%", String.Empty)) Then
                sngPercent = e.Value.ToString.Replace("%", String.Empty)
                blnUsePercent = True
            End If
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvPricing_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.RowEnter
        Try
            ' Start by formating the read only cells.
            If Not dgvPricing.CurrentCell Is Nothing Then
                ' Enable the temporary editing timer.
                tmrEditNextCell.Enabled = True
                Call SetReadOnlyPricingCells(e.RowIndex)
            End If
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Generic Functions "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal intReservation As Integer)

        Me.New(intReservation, 0, 0) ' No specific booking or category is initially selected.

    End Sub

    Public Sub New(ByVal intReservation As Integer, ByVal intBooking As Integer)

        Me.New(intReservation, intBooking, 0) ' No specific category is initially selected.

    End Sub

    Public Sub New(ByVal intReservation As Integer, ByVal intBooking As Integer, ByVal intCategory As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Set the corresponding variables.
        intReservationID = intReservation
        intBookingID = intBooking
        intCategoryID = intCategory

    End Sub

    ''' <summary>
    ''' Sums GrossAmount and DiscountAmount over every row of the view passed in, then marks the
    ''' totals current again.
    ''' </summary>
    Private Sub CalculateTotals(ByVal dvw As DataView)

        Dim dblTotalCharges As Double
        Dim dblTotalDiscount As Double
        Dim drw As DataRowView

        Try

            ' Loops through the rows and totals up the attributes.
            For Each drw In dvw
                dblTotalCharges += drw.Item("GrossAmount")
                dblTotalDiscount += drw.Item("DiscountAmount")
            Next

            ' Sets the values in the fields.
            txtTotalCharges.Value = dblTotalCharges
            ' Shown negative so that the net below is the sum of the two boxes.
            txtDiscount.Value = dblTotalDiscount * -1
            ' Each box is rounded to two places before adding: 120.004 and -20.006 give 120.00 +
            ' -20.01 = 99.99.
            txtNetCharges.Value = CDbl(Format(txtTotalCharges.Value, "f2")) + CDbl(Format(txtDiscount.Value, "f2"))

            ' Overrides the disabled state on the recalculate button and texboxes.
            btnRecalculate.Enabled = False
            txtTotalCharges.Enabled = True
            txtDiscount.Enabled = True
            txtNetCharges.Enabled = True

        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub FillForm()

        Try

            ' Change the cursor to a waiting symbol.
            Cursor = Cursors.WaitCursor

            ' Update date format.
            dgvPricing.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay

            ' Set all fields in the grid to read/write mode.
            dgvPricing.ReadOnly = False

            ' Show cell borders.
            dgvPricing.CellBorderStyle = Windows.Forms.DataGridViewCellBorderStyle.Single
            dgvPricing.StandardTab = False

            ' Set the form header.
            If Not (intBookingID = 0) Then
                Me.Text = "Edit Charges (Booking No. " & intBookingID & ")"
            Else
                Me.Text = "Edit Charges (Reservation No. " & intReservationID & ")"
            End If

            ' Get and set the lookup values.
            cboCategory.DataSource = ReservationCategories()
            cboCategory.DisplayMember = "Description"
            cboCategory.ValueMember = "ID"
            ' A category ID of 0 selects the "(all)" row added by ReservationCategories.
            If intCategoryID Then
                cboCategory.SelectedValue = intCategoryID
            Else
                cboCategory.SelectedValue = -1
            End If

            ' Fill the list.
            Call FillListCharges()

        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub FillListCharges()

        Call FillListCharges(False)

    End Sub

    Private Sub FillListCharges(ByVal blnRefreshCalculationsOnly As Boolean)

        Dim dac As TELLERA.Common.DataAccessComponent
        Dim col As System.Data.SqlClient.SqlParameterCollection
        Dim dst As DataSet
        Dim dvw As DataView
        Dim drw As DataRowView
        Dim blnAllowHourlySpecific As Boolean
        Dim intPricingMethodColumnWidth As Integer
        Dim intPricingMethodColumnIndex As Integer
        Dim cmb As DataGridViewComboBoxColumn

        Try

            ' Instantiate the data access component.
            dac = New TELLERA.Common.DataAccessComponent(True)

            col = dac.ParameterCollection
            ' Pending edits are saved before the query runs, so the new data includes them. A
            ' category change passes True, so SaveCharges leaves the filter and current cell
            ' alone. Recalculate passes False, so they are restored on the grid, which stays
            ' bound.
            If Not (dgvPricing.DataSource Is Nothing) Then
                'Test for dirty edit and pompt to save
                Call SaveCharges(Not (blnRefreshCalculationsOnly))
            End If

            ' Change the cursor to a waiting symbol.
            Cursor = Cursors.WaitCursor

            ' Load the parameters.
            col.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            col.Add("@BookingID", SqlDbType.Int).Value = intBookingID
            ' The "(all)" entry has the value -1.
            col.Add("@CategoryID", SqlDbType.Int).Value = cboCategory.SelectedValue
            col.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID

            ' Call the dataset and assemble the temporary view.
            dst = dac.RetrieveDataset("tellera_RES_Navigator_EditCharges", col)
            dvw = New DataView(dst.Tables(0))
            dvw.Sort = "TimeBookingStart, Room, Category, SeqNo"
            dvw.AllowNew = False
            dvw.AllowDelete = False
            ' On Recalculate the grid keeps its current view and columns; only the totals come
            ' from the fresh query.
            If Not (blnRefreshCalculationsOnly) Then
                ' Determine whether or not the Hourly (Specific) Method should be available.
                drw = CType(cboCategory.SelectedItem, DataRowView)
                ' Hourly (Specific) is offered unless the selected category is of type "RES". The
                ' "(all)" entry has type "CAT", so the method is offered there; with no selection
                ' it is not.
                If Not (drw Is Nothing) AndAlso drw.Item("ResourceCategoryTypeCode") <> "RES" Then
                    blnAllowHourlySpecific = True
                End If
                ' Set the data source for the list view.
                drw = Nothing
                dgvPricing.DataSource = dvw
                dgvPricing.Columns.Item(0).ReadOnly = True
                dgvPricing.Columns.Item(1).ReadOnly = True
                dgvPricing.Columns.Item(2).ReadOnly = True

                ' Get Pricing Method column settings
                intPricingMethodColumnWidth = dgvPricing.Columns.Item("Pricing Method").Width
                intPricingMethodColumnIndex = dgvPricing.Columns.Item("Pricing Method").DisplayIndex
                ' Replace Pricing Method column with combobox column
                dgvPricing.Columns.Remove("Pricing Method")
                cmb = New DataGridViewComboBoxColumn
                cmb.DataPropertyName = "Pricing Method"
                cmb.ValueMember = "Description"
                cmb.DataSource = TELLERA.Common.LocalList.PricingMethods(False, blnAllowHourlySpecific)
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                cmb.HeaderText = "Pricing Method"
                cmb.Name = "Pricing Method"
                cmb.Width = intPricingMethodColumnWidth
                cmb.Frozen = True
                cmb.SortMode = DataGridViewColumnSortMode.Automatic
                cmb.DisplayIndex = intPricingMethodColumnIndex
                ' Insert Pricing Method column with combobox column
                dgvPricing.Columns.Insert(4, cmb)
            End If
            ' Read Only Pricing Cells function 
            If dgvPricing.Rows.Count <= 250 Then
                ' Enable input toggle
                For Each dv As DataGridViewRow In dgvPricing.Rows
                    ' Same 250 row limit as in dgvPricing_Sorted.
                    Call SetReadOnlyPricingCells(dv.Index)
                Next

            End If
            ' Initiate the totals.
            Call CalculateTotals(dvw)

            ' Highlighte information related to the current booking.
            Call HighlightRelatedCharges()

            ' Dispose of the objects.
            dst.Dispose()
            dst = Nothing
            col = Nothing
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If Not (dac Is Nothing) Then dac.Dispose()
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Shows the booking of the selected row in the top panel and dims the text of rows from other
    ''' bookings. The panel is rewritten only when the booking changes, and intSelectedBookingID
    ''' starts at 0.
    ''' </summary>
    Private Sub HighlightRelatedCharges()

        Dim dv As DataGridViewRow
        Dim cr As Color

        Try

            ' Find the current row if it exists.
            dv = Me.dgvPricing.RowSelected
            If dv Is Nothing Then Exit Sub

            ' Overview of the booking in the top panel information.
            If dv.Cells("BookingID").Value <> intSelectedBookingID Then

                ' Copy in the selected booking ID.
                Me.intSelectedBookingID = dv.Cells("BookingID").Value

                ' Populate the information/overview panel with the newly selected booking information.
                lblBookingDate.Text = Format(TELLERA.Common.Functions.DateOnly(dv.Cells("TimeBookingStart").Value), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay)
                lblBookingLocation.Text = dv.Cells("Building").Value & " - " & dv.Cells("Room").Value
                lblBookingReservedTime.Text = Format(dv.Cells("TimeBookingStart").Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " - " & Format(dv.Cells("TimeBookingEnd").Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime)
                lblBookingEventTime.Text = Format(dv.Cells("TimeEventStart").Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " - " & Format(dv.Cells("TimeEventEnd").Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime)
                lblBookingStatus.Text = dv.Cells("Status").Value
                lblBookingEventName.Text = dv.Cells("EventName").Value

            End If

            ' Set the colors.
            For Each dv In dgvPricing.Rows

                ' Determine if the color will be black (from control text) or dark gray (from control dark).
                If dv.Cells("BookingID").Value = intSelectedBookingID Then
                    cr = SystemColors.ControlText
                Else
                    cr = SystemColors.ControlDark
                End If


                ' Set the colors based on conditions.
                For Each dc As DataGridViewColumn In dgvPricing.Columns

                    ' Test is the column is hidden or not.
                    If dc.Visible Then

                        ' Test to find out if it is not highlighted by query color emphasis.
                        If dv.Cells(dc.Index).Style.BackColor.ToArgb <> SystemColors.Control.ToArgb Then
                            ' Cells whose back colour is Control or ControlDark keep their own
                            ' text colour.
                            If dv.Cells(dc.Index).Style.BackColor.ToArgb <> SystemColors.ControlDark.ToArgb Then
                                dv.Cells(dc.Index).Style.ForeColor = cr
                            End If
                        End If

                    End If
                Next

            Next

        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Works on the current cell's row, so callers must have a current cell; dgvPricing_RowEnter
    ''' checks for one.
    ''' </summary>
    Private Sub SetReadOnlyPricingCells()

        SetReadOnlyPricingCells(dgvPricing.CurrentCell.RowIndex)

    End Sub

    ' Enable/Disable cell when edit : CellValueChanged event
    Private Sub SetReadOnlyPricingCells(ByVal intRowIndex As Integer)

        Dim blnMinChg As Boolean
        Dim blnHours As Boolean
        Dim blnUnitPriceing As Boolean
        Dim blnHalfDayFullDay As Boolean
        Dim blnServiceHrs As Boolean
        Dim blnZeroPrice As Boolean
        Dim blnToggleSwitchOn As Boolean

        Try

            ' A True flag disables its columns for this row. blnServiceHrs covers Price,
            ' blnZeroPrice covers Discount, blnMinChg covers Min. and Max. Charge, blnUnitPriceing
            ' covers Flat Price, blnHalfDayFullDay covers Half and Full Day Price, and blnHours
            ' covers Hours. A method name not listed leaves all of these columns editable.
            Dim strPriceMethod As String = TELLERA.Common.Globals.Functions.Nz(dgvPricing.Rows(intRowIndex).Cells("Pricing Method").Value, String.Empty).ToString
            ' Get the current category's pricing method by name.
            Select Case strPriceMethod
                Case "Unit"
                    blnMinChg = True
                    blnHours = True
                    blnUnitPriceing = True
                    blnHalfDayFullDay = True

                Case "Hourly (Reserved Time)"
                    blnHours = True
                    blnHalfDayFullDay = True

                Case "Hourly (Event Time)"
                    blnHours = True
                    blnHalfDayFullDay = True

                Case "Hourly (Service Time)"
                    blnHours = True
                    blnHalfDayFullDay = True

                Case "Hourly (Specific)"
                    blnUnitPriceing = True
                    blnHalfDayFullDay = True

                Case "Half Day/Full Day (Reserved Time)"
                    blnServiceHrs = True
                    blnMinChg = True
                    blnUnitPriceing = True

                Case "Half Day/Full Day (Event Time)"
                    blnServiceHrs = True
                    blnMinChg = True
                    blnUnitPriceing = True

                Case "Half Day/Full Day (Service Time)"
                    blnServiceHrs = True
                    blnMinChg = True
                    blnUnitPriceing = True

                Case "(none)"
                    blnServiceHrs = True
                    blnMinChg = True
                    blnHours = True
                    blnUnitPriceing = True
                    blnHalfDayFullDay = True
                    blnZeroPrice = True

            End Select
            ' Update the ReadOnly parameter of the cell, based on established flag variables.
            For Each dcl As DataGridViewColumn In dgvPricing.Columns
                Select Case dcl.Name
                    Case "Price"
                        blnToggleSwitchOn = blnServiceHrs
                    Case "Discount"
                        blnToggleSwitchOn = blnZeroPrice
                    Case "Min. Charge"
                        blnToggleSwitchOn = blnMinChg
                    Case "Max. Charge"
                        blnToggleSwitchOn = blnMinChg
                    Case "Flat Price"
                        blnToggleSwitchOn = blnUnitPriceing
                    Case "Half Day Price"
                        blnToggleSwitchOn = blnHalfDayFullDay
                    Case "Full Day Price"
                        blnToggleSwitchOn = blnHalfDayFullDay
                    Case "Hours"
                        blnToggleSwitchOn = blnHours
                End Select
                If blnToggleSwitchOn Then
                    ' Disable cell
                    dgvPricing.DisableCell(dgvPricing.Rows(intRowIndex).Cells(dcl.Name))
                Else
                    ' Enable cell for editing
                    dgvPricing.EnableCell(dgvPricing.Rows(intRowIndex).Cells(dcl.Name))
                End If
            Next dcl
            ' Make certain that the 'Booking Information Panel' stays readonly.
            dgvPricing.Columns(0).ReadOnly = True
            dgvPricing.Columns(1).ReadOnly = True
            dgvPricing.Columns(2).ReadOnly = True

        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the categories used by the reservation, restricted to types CAT, RSO, RES and ROM.
    ''' An "(all)" row with ID -1 and type "CAT" is added so it passes that filter.
    ''' </summary>
    Private Function ReservationCategories() As DataView

        Dim dac As TELLERA.Common.DataAccessComponent
        Dim col As System.Data.SqlClient.SqlParameterCollection
        Dim dvw As DataView
        Dim tbl As DataTable
        Dim drw As DataRow

        ' Instantiate the data access component.
        dac = New TELLERA.Common.DataAccessComponent()

        col = dac.ParameterCollection

        ' Load the parameters.
        col.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
        col.Add("@BookingID", SqlDbType.Int).Value = intBookingID
        col.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID
        col.Add("@EditChargesMode", SqlDbType.Int).Value = 1

        ' Call the retrieve method.
        dvw = dac.Retrieve("tellera_RES_Reservation_Categories_Used", "Description", col)

        ' Add in the (all) value myself.
        ' Assign the new row record to the all Description.
        tbl = dvw.Table
        drw = tbl.NewRow
        drw.Item("Description") = "(all)"
        drw.Item("ID") = -1
        drw.Item("ResourceCategoryTypeCode") = "CAT"
        tbl.Rows.Add(drw)
        dvw.RowFilter = "ResourceCategoryTypeCode In ('CAT', 'RSO', 'RES', 'ROM')"

        ' Dispose of the objects.
        dac.Dispose()
        col = Nothing

        ' Return the dataview.
        Return dvw

    End Function

    Private Sub SaveCharges()

        'Save all pricing charges.
        Call SaveCharges(True)

    End Sub

    Private Sub SaveCharges(ByVal blnDataSourceChanging As Boolean)

        Dim dvwPricing As DataView
        Dim dDToFind As DataRowView
        Dim strOriginalFilter As String
        Dim intOriginalColumn As Integer
        Dim intOriginalRow As Integer
        Dim intNewRecordID As Integer
        Dim arlEditedRecords As ArrayList
        Dim blnPersistOriginalValue As Boolean = True

        Try

            ' Change the cursor to a waiting symbol.
            Me.Cursor = Cursors.WaitCursor

            ' Nothing is written unless a cell value changed since the last save. The cursor is
            ' still reset by the Finally block.
            If dgvPricing.DataSource Is Nothing OrElse blnSaveCharges = False Then Exit Sub
            dvwPricing = CType(dgvPricing.DataSource, DataView)
            strOriginalFilter = dvwPricing.RowFilter
            arlEditedRecords = New ArrayList

            'The hold open flag.
            blnPersistOriginalValue = TELLERA.Common.DataAccessComponent.PersistConnection

            'Activate the data changed property.
            blnDataChanged = True

            'Remember the current cell.
            intOriginalColumn = dgvPricing.CurrentCell.ColumnIndex
            intOriginalRow = dgvPricing.CurrentCell.RowIndex

            'Filtered data view to only include edited records.
            dvwPricing.Table.AcceptChanges()
            If dvwPricing.RowFilter Is Nothing OrElse dvwPricing.RowFilter.Length = 0 Then
                ' Any filter already on the view is kept and narrowed, so only edited lines
                ' visible under that filter are saved.
                dvwPricing.RowFilter = "Edited <> 0"
            Else
                dvwPricing.RowFilter &= " AND Edited <> 0"
            End If

            'Set hold open for better performance.
            If Not blnPersistOriginalValue Then TELLERA.Common.DataAccessComponent.PersistConnection = True

            For Each dDToFind In dvwPricing
                'Save all newly edited charges.
                Dim objServiceOrderDetail As ServiceOrderDetail
                objServiceOrderDetail = New ServiceOrderDetail
                objServiceOrderDetail.Load(dDToFind.Item("ServiceOrderDetailID"))

                objServiceOrderDetail.Quantity = dDToFind.Item("Quantity")
                objServiceOrderDetail.PricingMethodID = dDToFind.Item("PricingMethodID")
                objServiceOrderDetail.UnitPrice = dDToFind.Item("Price")
                ' The grid holds the discount as a whole percent and the detail takes a fraction,
                ' so 15 is saved as 0.15.
                objServiceOrderDetail.DiscountPercent = dDToFind.Item("Discount") / 100
                objServiceOrderDetail.MinimumCharge = dDToFind.Item("Min. Charge")
                objServiceOrderDetail.MaximumCharge = dDToFind.Item("Max. Charge")
                objServiceOrderDetail.FlatAmount = dDToFind.Item("Flat Price")
                objServiceOrderDetail.HalfDayPrice = dDToFind.Item("Half Day Price")
                objServiceOrderDetail.FullDayPrice = dDToFind.Item("Full Day Price")
                objServiceOrderDetail.Hours = dDToFind.Item("Hours")
                objServiceOrderDetail.Save()
                arlEditedRecords.Add(dDToFind.Item("ServiceOrderDetailID"))
            Next

            'Reset the edited flag
            For Each intNewRecordID In arlEditedRecords
                dvwPricing.RowFilter = "ServiceOrderDetailID = " & intNewRecordID
                If dvwPricing.Count Then
                    dDToFind = dvwPricing.Item(0)
                    dDToFind.Item("Edited") = 0
                End If
            Next

            'Accept the pending changes to the data
            dvwPricing.Table.AcceptChanges()

            ' When the grid is about to be rebound, the filter and current cell are left as they
            ' are. Otherwise the original filter comes back and the same row and column index is
            ' reselected, which assumes that filter gives the same rows in the same order.
            If Not blnDataSourceChanging Then
                'Reset the filter & cell selection
                dvwPricing.RowFilter = strOriginalFilter
                dgvPricing.CurrentCell = dgvPricing.Rows(intOriginalRow).Cells(intOriginalColumn)
            End If

            dvwPricing = Nothing
            dDToFind = Nothing
            blnSaveCharges = False
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If Not blnPersistOriginalValue Then TELLERA.Common.DataAccessComponent.PersistConnection = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#End Region

End Class
