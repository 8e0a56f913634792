' Moves the values on a resource edit form into its Resource object and saves it, and keeps the
' pricing, production item and package item grids consistent. SaveAndClose drives the save: it may
' first clear Maintain Inventory, then calls GetFieldValues, then may link a matching production
' item found by a stored procedure, and finally calls Save. SetReadOnlyPricingCells locks cells in
' a pricing row according to its pricing method. SetProductionItem, SetFilter and FillPackageItems
' work through DataView RowFilter and the grids' DataSource. They share TELLERAObject, strFilter
' and those bound views.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.BaseObjects.Functions
Imports TELLERA.Common.Comparers
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Data.CommonData
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Enumerations
Imports TELLERA.Common.Globals.Special_Enumerations
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.LocalData
Imports TELLERA.Data
Imports System.Data.SqlClient
Imports System.Diagnostics.CodeAnalysis

Partial Public Class frmResourceEdit
  Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Class Level Declarations "

#End Region
#Region " Form Functions "

  Protected Overrides Sub GetFieldValues()
    MyBase.GetFieldValues()

    ' DirectCast throws InvalidCastException if TELLERAObject is not a Resource.
    Dim objResource As Resource = DirectCast(TELLERAObject, Resource)

    objResource.Description = txtDescription.Text
    objResource.GroupingID = CInt(cboGrouping.CheckValueSelected)
    objResource.QuantityAvailable = txtQuantityAvailable.Value
    objResource.AccountID = CInt(cboAccount.CheckValueSelected)
    objResource.MaintainInventory = chkMaintainInventory.Checked
    objResource.OverrideDescription = chkOverrideDescription.Checked
    objResource.Notes = txtNotes.Text
    objResource.AvailableOnWeb = chkAvailableOnWeb.Checked
    objResource.ExpressCheckout = chkExpressCheckout.Checked
    objResource.WebSequence = CInt(numWebSequence.Value)
    objResource.Internal = chkInternal.Checked
    objResource.ExternalReference = txtExternalReference.Text
    objResource.ProductionItem = chkProductionItem.Checked
    objResource.Serves = CSng(numServes.Value)
    objResource.MinQuantity = CSng(numMinQuantity.Value)
    objResource.Alert = txtAlert.Text
    objResource.ResourceAlertDisplayOnWeb = chkResourceAlertDisplayOnWeb.Checked
    objResource.Calculations = pikCalculations.Items
    ' DataView is a reference type, so the object gets the form's views rather than a snapshot,
    ' and edits made in the grids show through them.
    objResource.Pricing = dvwPricing
    objResource.Images = dvwImages
    objResource.ExcludedRooms = rpRooms.Rooms
    objResource.Package = chkPackage.Checked
    objResource.UsePackageItemPrice = chkUsePackageItemPrice.Checked
    ' If FillPackageItems has never bound the grid, DataSource is Nothing and PackageItems is set
    ' to Nothing.
    objResource.PackageItems = DirectCast(dgvResources.DataSource, DataView)
    objResource.WebHideSpecialInstructions = chkWebHideSpecialInstructions.Checked
    objResource.ExchangeEquipmentMailbox1 = txtExchangeEquipmentMailbox1.Text
    objResource.ExchangeEquipmentMailbox2 = txtExchangeEquipmentMailbox2.Text
    objResource.ExchangeEquipmentMailbox3 = txtExchangeEquipmentMailbox3.Text
    objResource.ExchangeEquipmentMailbox4 = txtExchangeEquipmentMailbox4.Text
    objResource.ExchangeEquipmentMailbox5 = txtExchangeEquipmentMailbox5.Text
  End Sub
  Protected Overrides Sub SaveAndClose()
    Try

      ' Moving ActiveControl to OK and pumping messages makes the control being edited give up
      ' focus, so its pending value is committed before the fields are read.
      ActiveControl = btnOK
      Application.DoEvents()
      Cursor = Cursors.WaitCursor

      ' When OK was not clicked or nothing changed, nothing is saved and the form just closes
      ' without setting DialogResult.
      If OKClicked AndAlso DataChanged Then

        btnOK.Focus()

        ' If the user answers No here, the method returns with the form still open, and Finally
        ' restores the cursor.
        If chkMaintainInventory.Checked And chkOverrideDescription.Checked Then
          If MessageBox.Show("Maintaining inventory will be disabled for this resource because Override Description is checked. Do you wish to continue?", "Disable Maintain Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
          End If
          ' The box is cleared before GetFieldValues so that MaintainInventory is stored as False.
          chkMaintainInventory.Checked = False
        End If

        GetFieldValues()

        If chkProductionItem.Checked Then

          Dim objSql As New DataAccessComponent
          Dim objParams As SqlParameterCollection = objSql.ParameterCollection
          objParams.Add("@ID", SqlDbType.Int).Value = TELLERAObject.ID
          objParams.Add("@Description", SqlDbType.NVarChar).Value = DirectCast(TELLERAObject, Resource).Description
          ' The procedure gets the resource ID and its new description and returns a
          ' ProductionItem column. A NULL in that column would make CInt throw, and the Catch
          ' block would handle it.
          Dim dtrProductionItem As DataTableReader = objSql.ExecuteReader("tellera_CFG_Resource_Edit_CheckProductionItem", objParams)

          ' This stays 0 when no row comes back, and 0 means there is no existing production item
          ' to match.
          Dim intProductionItemID As Integer
          If dtrProductionItem.Read Then
            intProductionItemID = CInt(dtrProductionItem("ProductionItem"))
          End If
          dtrProductionItem.Close()
          dtrProductionItem = Nothing

          If intProductionItemID <> 0 Then
            ' Yes links the found ID to the resource, Cancel stops without saving and leaves the
            ' form open, and No saves without a link.
            Select Case MessageBox.Show("There is an existing Production Item named '" & DirectCast(TELLERAObject, Resource).Description & "'. Do you want to match the Production Item to this Resource?", "Production Item Match", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
              Case Windows.Forms.DialogResult.Yes
                DirectCast(TELLERAObject, Resource).ProductionItemID = intProductionItemID
              Case Windows.Forms.DialogResult.Cancel
                Exit Sub
              Case Else
                'do nothing, just proceed as if you selected no
            End Select
          End If

        End If

        ' AndAlso skips Invalid when Save succeeds. Only a failed save that is not flagged Invalid
        ' keeps the form open and focuses the field the object named. Any other outcome sets
        ' DialogResult to OK and closes.
        If Not TELLERAObject.Save() AndAlso Not TELLERAObject.Invalid Then
          SelectField(Me, TELLERAObject.SelectedFieldName)
          Exit Sub
        Else
          DialogResult = Windows.Forms.DialogResult.OK
        End If

      End If

      Close()

    Catch ex As Exception

      ' Errors go to ErrorHandler and the form stays open.
      ErrorHandler(ex)

    Finally

      Cursor = Cursors.Default

    End Try
  End Sub
  Private Sub SetReadOnlyPricingCells()
    ' CurrentCell is read outside any Try, so with no current cell the NullReferenceException goes
    ' to the caller.
    SetReadOnlyPricingCells(dgvPricing.CurrentCell.RowIndex)
  End Sub
  Private Sub SetReadOnlyPricingCells(ByVal intRowIndex As Integer)

    Try

      Dim blnReadOnlyFlatPrice, blnReadOnlyHalfFullDayPrice, blnReadOnlyHours, blnReadOnlyHalfFullDayPerson, _
       blnReadOnlyPricePerson, blnReadOnlyDiscount As Boolean
      ' Nz turns a null method into an empty string. A method that matches no case leaves every
      ' flag False, so every cell in the row is enabled.
      Select Case Nz(dgvPricing.Rows(intRowIndex).Cells("Pricing Method").Value, String.Empty).ToString()
        Case "Unit"
          blnReadOnlyFlatPrice = True
          blnReadOnlyHalfFullDayPrice = True
          blnReadOnlyHours = True
          blnReadOnlyHalfFullDayPerson = True
        Case "Hourly (Reserved Time)"
          blnReadOnlyHalfFullDayPrice = True
          blnReadOnlyHalfFullDayPerson = True
        Case "Hourly (Event Time)"
          blnReadOnlyHalfFullDayPrice = True
          blnReadOnlyHalfFullDayPerson = True
        Case "Hourly (Service Time)"
          blnReadOnlyHalfFullDayPrice = True
          blnReadOnlyHalfFullDayPerson = True
        Case "Hourly (Specific)"
          blnReadOnlyHours = True
          blnReadOnlyHalfFullDayPerson = True
        Case "Half Day/Full Day (Reserved Time)"
          blnReadOnlyPricePerson = True
          blnReadOnlyFlatPrice = True
          blnReadOnlyHours = True
        Case "Half Day/Full Day (Event Time)"
          blnReadOnlyPricePerson = True
          blnReadOnlyFlatPrice = True
          blnReadOnlyHours = True
        Case "Half Day/Full Day (Service Time)"
          blnReadOnlyPricePerson = True
          blnReadOnlyFlatPrice = True
          blnReadOnlyHours = True
        Case "(none)"
          blnReadOnlyPricePerson = True
          blnReadOnlyFlatPrice = True
          blnReadOnlyHalfFullDayPrice = True
          blnReadOnlyHours = True
          blnReadOnlyDiscount = True
          blnReadOnlyHalfFullDayPerson = True
      End Select

      Dim blnReadOnly As Boolean
      ' The flags map to columns by their own pairing: Price uses PricePerson, Min./Max. Charge
      ' use FlatPrice, Flat Price uses Hours, the day prices use HalfFullDayPerson, and Hours uses
      ' HalfFullDayPrice. For "Unit", Min./Max. Charge, Flat Price, both day prices and Hours are
      ' disabled, while Price and Discount stay editable.
      For Each dgvcColumn As DataGridViewColumn In dgvPricing.Columns
        Select Case dgvcColumn.Name
          Case "Price"
            blnReadOnly = blnReadOnlyPricePerson
          Case "Discount"
            blnReadOnly = blnReadOnlyDiscount
          Case "Min. Charge", "Max. Charge"
            blnReadOnly = blnReadOnlyFlatPrice
          Case "Flat Price"
            blnReadOnly = blnReadOnlyHours
          Case "Half Day Price", "Full Day Price"
            blnReadOnly = blnReadOnlyHalfFullDayPerson
          Case "Hours"
            blnReadOnly = blnReadOnlyHalfFullDayPrice
        End Select
        If blnReadOnly Then
          dgvPricing.DisableCell(dgvPricing.Rows(intRowIndex).Cells(dgvcColumn.Name))
        Else
          dgvPricing.EnableCell(dgvPricing.Rows(intRowIndex).Cells(dgvcColumn.Name))
        End If
      Next

      ' The first column is made read-only for the whole grid after the per-row changes.
      dgvPricing.Columns(0).ReadOnly = True

    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub
  Private Sub SetProductionItem()

    Try

      If tabItem.TabPages.Contains(tabProductionItems) Then
        ' A new DataView over the underlying table ignores the grid's RowFilter, so rows hidden by
        ' SetFilter still count. Any row with a quantity disables the checkbox.
        For Each dvr As DataRowView In New DataView(DirectCast(dgvProductionItems.DataSource, DataView).Table)
          If dvr("Quantity") > 0 Then
            chkProductionItem.Enabled = False
            Exit Sub
          End If
        Next
      End If

      ' When no production item is in use, the checkbox follows the category's
      ' CategoryUseProductionAreas setting.
      chkProductionItem.Enabled = DirectCast(TELLERAObject, Resource).CategoryUseProductionAreas

    Catch ex As Exception

      ErrorHandler(ex)

    End Try
  End Sub
  Private Sub SetFilter()

    Dim dvwProductionItems As DataView = DirectCast(dgvProductionItems.DataSource, DataView)
    ' strFilter is the base filter, and each extra condition wraps what came before in
    ' parentheses.
    Dim strTemp As String = strFilter

    If txtSearch.Text <> String.Empty Then
      If strTemp = String.Empty Then
        ' Quotes are doubled and * splits the text. For example, O'Ne*l gives Item LIKE '%O''Ne%'
        ' AND Item LIKE '%l%'.
        strTemp = LikeFilter("Item", txtSearch.Text)
      Else
        strTemp = "(" & strTemp & ") AND " & LikeFilter("Item", txtSearch.Text)
      End If
    End If

    ' For example, a base of "Active = 1", a search for abc and In Use checked give "((Active = 1)
    ' AND Item LIKE '%abc%') AND Quantity > 0".
    If chkInUse.Checked Then
      If strTemp = String.Empty Then
        strTemp = "Quantity > 0"
      Else
        strTemp = "(" & strTemp & ") AND Quantity > 0"
      End If
    End If

    ' An empty string removes all filtering.
    dvwProductionItems.RowFilter = strTemp

    ' Freezing and locking are set again on each call, and the grid needs at least two columns.
    dgvProductionItems.Columns(0).Frozen = True
    dgvProductionItems.Columns(0).ReadOnly = True
    dgvProductionItems.Columns(1).Frozen = True
    dgvProductionItems.Columns(1).ReadOnly = True

    dgvProductionItems.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
    dgvProductionItems.SetLastColumnWidth()
    dgvProductionItems.ClearSelection()

  End Sub
  Protected Overrides Sub SetLabels()

    MyBase.SetLabels()

    ' The tab caption takes the plural room title from the settings, so it follows whatever the
    ' site calls rooms.
    tabExcludedRooms.Text = "Excluded " & Variables.TELLERASettings.RoomTitlePlural
  End Sub
  Private Sub FillPackageItems()
    Try
      ' The grid is bound only on the first call. Later calls filter that same DataView, which is
      ' the one GetFieldValues hands back as PackageItems.
      If dgvResources.DataSource Is Nothing Then
        dgvResources.DataSource = DirectCast(TELLERAObject, Resource).PackageItems
      End If
      Dim dvw As DataView = DirectCast(dgvResources.DataSource, DataView)
      ' RowFilter changes only which rows are shown, so package items hidden by the filter stay in
      ' the table.
      If chkShowSelectedOnly.Checked Then
        dvw.RowFilter = "Quantity > 0"
      Else
        dvw.RowFilter = "Active = 1"
      End If
      dgvResources.DataSource = dvw
      ' Columns 2 to 4 are read-only, and the grid needs at least five columns.
      dgvResources.Columns(2).ReadOnly = True
      dgvResources.Columns(3).ReadOnly = True
      dgvResources.Columns(4).ReadOnly = True
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

#End Region

End Class
