' Backs a resource edit form: FillForm copies the Resource held in TELLERAObject into the
' controls, binds the images, pricing and production item grids, and only then attaches the
' checkbox handlers, so loading values raises no prompts. SetPackage, SetOverrideDescription,
' SetExpressCheckout and SetProductionItem enable or disable controls that exclude each other, and
' SetTabs adds or removes tab pages to match them. The shared views dvwImages, dvwPricing and
' dvwProductionItems, the strFilter field and the blnImageColumnIsString flag are set in FillForm
' and read by the fill and filter methods. SetFieldDataSources must have bound the combo lists
' before FillForm sets their selected values.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.LocalList
Imports System.IO

Partial Public Class frmResourceEdit
  Inherits EditForm

#Region " Windows Form Designer generated code "

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Pricing Sorted Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  ''' 	  Sets Pricing ReadOnly by Pricing Method.
  ''' 	</remarks>
  ''' 	<history month="4" day="3" year="2009"></history>
  ''' <history month="11" day="4" year="2011"></history>
  '''******************************************************************************
  Private Sub dgvPricing_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles dgvPricing.Sorted

    ' Re-applies the per-row read-only state after a sort, since sorting moves rows to new
    ' indices. Grids with more than 250 rows skip this pass.
    Try
      If dgvPricing.Rows.Count <= 250 Then
        For Each drwRow As DataGridViewRow In dgvPricing.Rows
          SetReadOnlyPricingCells(drwRow.Index)
        Next
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Pricing Grid RowEnter Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  ''' 	  Sets Pricing ReadOnly by Pricing Method.
  ''' 	</remarks>
  ''' 	<history month="4" day="3" year="2009"></history>
  ''' <history month="11" day="4" year="2011"></history>
  '''******************************************************************************
  Private Sub dgvPricing_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles dgvPricing.RowEnter
    Try
      ' RowEnter can fire while the grid has no current cell, for example while it is being bound.
      ' The timer and the read-only update run only once a cell is current.
      If dgvPricing.CurrentCell IsNot Nothing Then
        tmrEditNextCell.Enabled = True
        SetReadOnlyPricingCells(e.RowIndex)
       End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Production Area Combo Box Selection Changed Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  ''' 	  Filters Production Items by selected Production Area.
  ''' 	</remarks>
  ''' 	<history month="4" day="19" year="2012"></history>
  ''' 	<history month="7" day="20" year="2011"></history>
  '''******************************************************************************
  Private Sub cboProductionArea_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboProductionArea.SelectionChangeCommitted, cboProductionArea.SelectedValueValidated

    ' Committing a new area or validating the selected value both refilter the production items
    ' grid by area.
    FillProductionItems()

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Production Item Check Box Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  ''' 	  Unchecks and set Production Item Quantities to 0.
  ''' 	</remarks>
  ''' 	<history month="5" day="19" year="2015"></history>
  ''' 	<history month="4" day="15" year="2013"></history>
  '''******************************************************************************
  Private Sub chkProductionItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try
      ' The prompt appears only when the saved resource is a production item and the box is being
      ' cleared. Checking the box, or clearing it on a resource that is not yet a production item,
      ' only updates the tabs.
      If CType(TELLERAObject, Resource).ProductionItem AndAlso Not chkProductionItem.Checked Then
        If MessageBox.Show(String.Concat(
                           "Unchecking this will Delete the matching Production Item '",
                           CType(TELLERAObject, Resource).Description,
                           "'. Is it OK to continue?"),
                           "Delete Production Item",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question,
                           MessageBoxDefaultButton.Button2) = DialogResult.No Then
          ' Re-checking the box raises this handler again. With Checked now True it takes the
          ' outer Else branch and calls SetTabs, so the prompt is not shown a second time.
          chkProductionItem.Checked = True
        Else
          ' On confirmation every quantity in the production items grid is set to 0, whatever area
          ' filter is currently applied to that grid.
          For Each drwRow As DataGridViewRow In dgvProductionItems.Rows
            drwRow.Cells("Quantity").Value = 0
          Next

          SetTabs()
        End If
      Else
        SetTabs()
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Search Text Box Text Changed Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  ''' 	  Filters Grids by Search String.
  ''' 	</remarks>
  ''' 	<history month="11" day="1" year="2010"></history>
  ''' 	<history month="4" day="24" year="2010"></history>
  '''******************************************************************************
  Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles txtSearch.TextChanged, chkInUse.CheckedChanged

    ' The search text and the in-use checkbox feed the same filter, so either change rebuilds it
    ' through SetFilter.
    SetFilter()

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Show Selected Only Check Box Checked Changed Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  '''   Filters Package Items for Selected Only.
  ''' 	</remarks>
  ''' 	<history month="9" day="4" year="2009"></history>
  ''' <history month="4" day="12" year="2009"></history>
  '''******************************************************************************
  Private Sub chkShowSelectedOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    FillPackageItems()

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Resource Grid Cell Value Changed Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  ''' 	  Checks for Null value.
  ''' 	<remarks></remarks>
  ''' 	<history month="04" day="8" year="2014">Adding popup if value is less than min quantity</history>
  ''' 	<history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub dgvResources_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles dgvResources.CellValueChanged

    Try
      ' A cleared cell becomes 0. That assignment raises CellValueChanged again, but a value of 0
      ' passes the minimum check below without a prompt.
      If IsNull(dgvResources.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
        dgvResources.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
      End If

      ' The prompt appears only when the row has a minimum above 0 and the new value is non-zero
      ' but below it. With a minimum of 5, entering 3 asks for confirmation and answering No
      ' resets the cell to 0, while entering 0 or 7 passes silently.
      If dgvResources.Rows(e.RowIndex).Cells("MinQuantity").Value > 0 AndAlso dgvResources.Rows(e.RowIndex).Cells(e.ColumnIndex).Value <> 0 AndAlso
               dgvResources.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < dgvResources.Rows(e.RowIndex).Cells("MinQuantity").Value Then
        If MessageBox.Show(("The Minimum Quantity for this Resource is " & dgvResources.Rows(e.RowIndex).Cells("MinQuantity").Value & ". Is it OK to continue?"), "Min. Quantity",
                  MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
          dgvResources.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
        End If
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Resource Grid Data Error Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  ''' 	  Checks for Numeric value.
  ''' 	<remarks></remarks>
  ''' 	<history month="3" day="16" year="2010">Error Catch</history>
  ''' 	<history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub dgvResources_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) _
    Handles dgvResources.DataError
    Try
      ' A FormatException from this grid means non-numeric input. It is logged through the
      ' two-argument ErrorHandler, then replaced with a readable range message that keeps
      ' TELLERAException as its inner exception. Any other data error is rethrown unchanged, and
      ' both cases end in the Catch below.
      If sender Is dgvResources AndAlso TypeOf e.Exception Is FormatException Then
        ErrorHandler(e.Exception, False)
        Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
      Else
        Throw e.Exception
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Package Check Box Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<history month="11" day="30" year="2012"></history>
  ''' 	<history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub chkPackage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    SetPackage()

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Handles Internal Check Box Event.
  ''' 	</summary>
  ''' 	<param name="sender"></param>
  ''' 	<param name="e"></param>
  ''' 	<remarks>
  '''   Sets Private Internal.
  '''   Enables/Disables Pricing Tab.
  ''' 	</remarks>
  ''' 	<history month="11" day="30" year="2012"></history>
  ''' 	<history month="7" day="20" year="2011"></history>
  '''******************************************************************************
  Private Sub chkInternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    SetTabs()

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Fills Form Controls.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="10" day="13" year="2017"></history>
  ''' <history month="11" day="30" Year="2012"></history>
  ''' <history month="7" day="20" year="2011"></history>
  ''' <history month="7" day="20" year="2011"></history>
  '''******************************************************************************
  Protected Overrides Sub FillForm()

    Try
      ' The wait cursor stays on for the whole load, and the Finally block restores it even if a
      ' step fails.
      Cursor = Cursors.WaitCursor
      MyBase.FillForm()

      ' Makes the four grids editable and sets StandardTab to False, so Tab moves between cells
      ' instead of leaving the grid.
      dgvPricing.ReadOnly = False
      dgvPricing.CellBorderStyle = DataGridViewCellBorderStyle.Single
      dgvPricing.StandardTab = False

      dgvImages.ReadOnly = False
      dgvImages.RowHeadersVisible = True
      dgvImages.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
      dgvImages.CellBorderStyle = DataGridViewCellBorderStyle.Single
      dgvImages.StandardTab = False

      dgvProductionItems.ReadOnly = False
      dgvProductionItems.CellBorderStyle = DataGridViewCellBorderStyle.Single
      dgvProductionItems.StandardTab = False

      dgvResources.ReadOnly = False
      dgvResources.CellBorderStyle = DataGridViewCellBorderStyle.Single
      dgvResources.StandardTab = False

      ' The image file dialog opens in the user's personal documents folder.
      opnImage.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

      txtDescription.Text = CType(TELLERAObject, Resource).Description
      ' The form caption becomes the description, and keeps its existing text when the description
      ' is empty.
      If txtDescription.Text <> String.Empty Then Text = txtDescription.Text

      cboGrouping.SelectedValue = CType(TELLERAObject, Resource).GroupingID
      cboAccount.SelectedValue = CType(TELLERAObject, Resource).AccountID
      chkMaintainInventory.Checked = CType(TELLERAObject, Resource).MaintainInventory
      txtQuantityAvailable.Value = CType(TELLERAObject, Resource).QuantityAvailable
      chkOverrideDescription.Checked = CType(TELLERAObject, Resource).OverrideDescription
      txtAlert.Text = CType(TELLERAObject, Resource).Alert
      chkResourceAlertDisplayOnWeb.Checked = CType(TELLERAObject, Resource).ResourceAlertDisplayOnWeb
      txtNotes.Text = CType(TELLERAObject, Resource).Notes
      chkAvailableOnWeb.Checked = CType(TELLERAObject, Resource).AvailableOnWeb
      chkExpressCheckout.Checked = CType(TELLERAObject, Resource).ExpressCheckout
      txtExternalReference.Text = CType(TELLERAObject, Resource).ExternalReference
      chkInternal.Checked = CType(TELLERAObject, Resource).Internal
      chkProductionItem.Checked = CType(TELLERAObject, Resource).ProductionItem
      numServes.Value = CType(TELLERAObject, Resource).Serves
      numMinQuantity.Value = CType(TELLERAObject, Resource).MinQuantity
      numWebSequence.Value = CType(TELLERAObject, Resource).WebSequence

      chkWebHideSpecialInstructions.Checked = CType(TELLERAObject, Resource).WebHideSpecialInstructions
        ' Override Description can only be changed while the resource is not in use.
        chkOverrideDescription.Enabled = Not CType(TELLERAObject, Resource).InUse

        ' Dont show package resources in Small Business 
      chkPackage.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Package)
        chkUsePackageItemPrice.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Package)

        chkPackage.Checked = CType(TELLERAObject, Resource).Package
        chkUsePackageItemPrice.Checked = CType(TELLERAObject, Resource).UsePackageItemPrice

        ' An in-use resource that overrides its description has both package boxes locked.
        ' Otherwise Package is locked only when the resource's Packaged flag is set, and Use
        ' Package Item Price follows the Package box.
        If CType(TELLERAObject, Resource).InUse AndAlso CType(TELLERAObject, Resource).OverrideDescription Then
            chkPackage.Enabled = False
            chkUsePackageItemPrice.Enabled = False
        Else
            chkPackage.Enabled = Not CType(TELLERAObject, Resource).Packaged
            chkUsePackageItemPrice.Enabled = chkPackage.Checked
        End If

        txtExchangeEquipmentMailbox1.Text = CType(TELLERAObject, Resource).ExchangeEquipmentMailbox1
        txtExchangeEquipmentMailbox2.Text = CType(TELLERAObject, Resource).ExchangeEquipmentMailbox2
        txtExchangeEquipmentMailbox3.Text = CType(TELLERAObject, Resource).ExchangeEquipmentMailbox3
        txtExchangeEquipmentMailbox4.Text = CType(TELLERAObject, Resource).ExchangeEquipmentMailbox4
        txtExchangeEquipmentMailbox5.Text = CType(TELLERAObject, Resource).ExchangeEquipmentMailbox5

      ' A resource without loaded images gets a list from List.Images for ID 0, built with the
      ' resource's image column definition, so the grid always has a view with an Image column.
      If CType(TELLERAObject, Resource).Images Is Nothing Then
        dvwImages = List.Images(0, ParentType.Resource, True, CType(TELLERAObject, Resource).ImageColumnDefinition)
      Else
        dvwImages = CType(TELLERAObject, Resource).Images
      End If

      dvwImages.AllowDelete = True
      ' Records whether the Image column is string typed, so FillImages knows whether empty
      ' strings must be filtered out as well as nulls.
      blnImageColumnIsString = dvwImages.Table.Columns("Image").DataType.ToString = "System.String"

      If CType(TELLERAObject, Resource).Pricing Is Nothing Then
        ' As with images, missing pricing and production items are fetched for ID 0 within the
        ' resource's category.
        dvwPricing = List.ResourcePricing(0, CType(TELLERAObject, Resource).CategoryID)
      Else
        dvwPricing = CType(TELLERAObject, Resource).Pricing
      End If

      If CType(TELLERAObject, Resource).ProductionItems Is Nothing Then
        dvwProductionItems = List.ResourceProductionItems(CType(TELLERAObject, Resource).CategoryID, 0)
      Else
        dvwProductionItems = CType(TELLERAObject, Resource).ProductionItems
      End If
      ' Keeps the view's starting row filter in strFilter, the shared field that
      ' FillProductionItems later overwrites before calling SetFilter.
      strFilter = dvwProductionItems.RowFilter

      AddSpellCheckControls(txtDescription, txtAlert, txtNotes)

      ' Calculations come from the resource when present, otherwise from the list for ID 0 in the
      ' resource's currency.
      If CType(TELLERAObject, Resource).Calculations IsNot Nothing Then
        pikCalculations.Items = CType(TELLERAObject, Resource).Calculations
      Else
        pikCalculations.Items = List.Calculations(CalculationParentType.Resource, 0, CType(TELLERAObject, Resource).CurrencySymbolID)
      End If

      rpRooms.ParentID = CType(TELLERAObject, Resource).ID
      ' The room picker always receives the resource ID, but its room list is replaced only when
      ' the resource has excluded rooms.
      If CType(TELLERAObject, Resource).ExcludedRooms IsNot Nothing Then rpRooms.Rooms = CType(TELLERAObject, Resource).ExcludedRooms

      FillImages()
      FillPricing()
      FillProductionItems()
      ' A new resource, or one that is not a package, always starts with Show Selected Only
      ' cleared before the package items grid is filled.
      If TELLERAObject.ID = 0 OrElse Not CType(TELLERAObject, Resource).Package Then chkShowSelectedOnly.Checked = False
      FillPackageItems()

      SetTabs()
      SetExpressCheckout()
      ' Without the ProductionOrder license the production items tab and checkbox are removed.
      ' SetTabs re-inserts that tab only when the same license is present, so the removal holds.
      If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ProductionOrder) = False Then
        If tabItem.TabPages.Contains(tabProductionItems) Then tabItem.TabPages.Remove(tabProductionItems)
        chkProductionItem.Visible = False
      End If
      ' SetTabs runs again so the tab positions it computes reflect the production items tab
      ' having been removed.
      SetTabs()
      SetProductionItem()

      rpRooms.LoadRooms()

      ' These four handlers are attached only after every control value has been loaded, so
      ' setting Checked above raised no prompts or tab changes through them.
      AddHandler chkProductionItem.CheckedChanged, AddressOf chkProductionItem_CheckedChanged
      AddHandler chkShowSelectedOnly.CheckedChanged, AddressOf chkShowSelectedOnly_CheckedChanged
      AddHandler chkPackage.CheckedChanged, AddressOf chkPackage_CheckedChanged
      AddHandler chkInternal.CheckedChanged, AddressOf chkInternal_CheckedChanged

      ' The handlers are live by now, so if SetPackage clears a checked Production Item box on a
      ' saved production item, the delete confirmation from chkProductionItem_CheckedChanged
      ' appears.
      SetPackage()
      SetOverrideDescription()

    Catch ex As Exception
      ErrorHandler(ex)
    Finally
      Cursor = Cursors.Default
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Sets Package Controls.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="5" day="19" year="2015"></history>
  ''' <history month="4" day="19" year="2011">Check for Production Items</history>
  ''' <history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub SetPackage()

    Try
      ' Package and Production Item exclude each other. Clearing Production Item can raise its
      ' confirmation, and answering No sets it back to True, so the recheck on the next line
      ' detects that refusal and clears Package instead.
      If chkPackage.Checked Then
        chkProductionItem.Checked = False
        If chkProductionItem.Checked Then
          chkPackage.Checked = False
          Exit Sub
        End If
        ' A package cannot override its description or keep inventory, so both are cleared and
        ' locked and the available quantity is reset to 0.
        chkOverrideDescription.Checked = False
        chkOverrideDescription.Enabled = False
        chkMaintainInventory.Checked = False
        chkMaintainInventory.Enabled = False
        chkProductionItem.Enabled = False
        txtQuantityAvailable.Value = 0
        chkUsePackageItemPrice.Enabled = True
      Else
        ' When Package is off, inventory is editable again, Override Description follows the
        ' in-use rule used in FillForm, and Use Package Item Price is cleared and locked.
        chkMaintainInventory.Enabled = True
        chkOverrideDescription.Enabled = Not CType(TELLERAObject, Resource).InUse
        chkUsePackageItemPrice.Checked = False
        chkUsePackageItemPrice.Enabled = False
        SetProductionItem()
      End If
      SetTabs()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Sets Override Description Controls.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="1" day="31" year="2014"></history>
  ''' <history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub SetOverrideDescription()

    Try
      ' Override Description excludes both web availability and Package. Clearing chkPackage here
      ' raises its handler once it is attached, which runs SetPackage.
      If chkOverrideDescription.Checked Then
        chkAvailableOnWeb.Checked = False
        chkAvailableOnWeb.Enabled = False
        chkPackage.Checked = False
        chkPackage.Enabled = False
      Else
        chkAvailableOnWeb.Enabled = True
        ' When Override Description is off, Package is re-enabled unless the resource's Packaged
        ' flag is set, matching FillForm.
        chkPackage.Enabled = Not CType(TELLERAObject, Resource).Packaged
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Sets Tabs for Package and Pricing.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="10" day="13" year="2017"></history>
  ''' <history month="5" day="19" year="2015">If package, add only if there are package items</history>
  ''' <history month="11" day="30" year="2012"></history>
  ''' <history month="7" day="20" year="2011"></history>
  '''******************************************************************************
  Private Sub SetTabs()

    Try
      ' The exchange room sync tab is removed when the category type code is not "RES", or when
      ' the data patch number is below the value in the code or the room sync limit is 0 while the
      ' tab is still on the control.
      If CType(TELLERAObject, Resource).ResourceCategoryTypeCode <> "RES" OrElse (DataAccessComponent.PatchNumber < 201705160 OrElse TELLERASettings.ExchangeRoomSyncLimit = 0) _
              AndAlso tabItem.Contains(tabExchangeRoomSync) Then
        tabItem.TabPages.Remove(tabExchangeRoomSync)
      End If
      ' Internal resources have no pricing tab. When Internal is cleared, the pricing tab goes
      ' back at index 2.
      If chkInternal.Checked Then
        If tabItem.TabPages.Contains(tabPricing) Then
          tabItem.TabPages.Remove(tabPricing)
        End If
      Else
        If Not tabItem.TabPages.Contains(tabPricing) Then
          tabItem.TabPages.Insert(2, tabPricing)
        End If
      End If
      ' The production items tab is hidden for a resource that is itself a production item and for
      ' a category that does not use production areas. Otherwise it is re-added, under the
      ' license, at index 4 after pricing or at index 3 without it.
      If chkProductionItem.Checked OrElse Not CType(TELLERAObject, Resource).CategoryUseProductionAreas Then
        If tabItem.TabPages.Contains(tabProductionItems) Then
          tabItem.TabPages.Remove(tabProductionItems)
        End If
      Else
        If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ProductionOrder) AndAlso Not tabItem.TabPages.Contains(tabProductionItems) Then
          If tabItem.TabPages.Contains(tabPricing) Then
            tabItem.TabPages.Insert(4, tabProductionItems)
          Else
            tabItem.TabPages.Insert(3, tabProductionItems)
          End If
        End If
      End If
      ' The package items tab is placed after whichever optional tabs are present. With both
      ' pricing and production items it goes in at 6, with only one of them at 5, and with neither
      ' at 4.
      If chkPackage.Checked Then
        If Not tabItem.TabPages.Contains(tabPackageItems) Then
          If tabItem.TabPages.Contains(tabProductionItems) Then
            If tabItem.TabPages.Contains(tabPricing) Then
              tabItem.TabPages.Insert(6, tabPackageItems)
            Else
              tabItem.TabPages.Insert(5, tabPackageItems)
            End If
          Else
            If tabItem.TabPages.Contains(tabPricing) Then
              tabItem.TabPages.Insert(5, tabPackageItems)
            Else
              tabItem.TabPages.Insert(4, tabPackageItems)
            End If
          End If
        End If
      Else
        If tabItem.TabPages.Contains(tabPackageItems) Then tabItem.TabPages.Remove(tabPackageItems)
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Fills Images Grid.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="5" day="14" year="2014"></history>
  ''' <history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub FillImages()

    Try
      Cursor = Cursors.WaitCursor
      ' Rows without an image are hidden, and for a string-typed column empty strings are hidden
      ' too, so each visible row has something to display.
      If blnImageColumnIsString Then
        dvwImages.RowFilter = "Image Is Not Null AND Image <> ''"
      Else
        dvwImages.RowFilter = "Image Is Not Null"
      End If
      dgvImages.DataSource = dvwImages

      ' Shows the image for whichever row is current after binding.
      DisplayImage()

    Catch ex As Exception
      ErrorHandler(ex)
    Finally
      Cursor = Cursors.Default
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Displays Image.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="5" day="14" year="2014"></history>
  ''' <history month="10" day="29" year="2012"></history>
  ''' <history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub DisplayImage()
    Dim bteByte As Byte()
    Dim ioStream As Stream
    Try
      ' The preview is cleared when there are no rows, no current cell, or more than one selected
      ' row.
      If dgvImages.Rows.Count = 0 OrElse dgvImages.CurrentCell Is Nothing OrElse dgvImages.SelectedRows.Count > 1 Then
        picImage.Image = Nothing
        Exit Sub
      End If
      ' Selects the current row so the highlighted row matches the image shown.
      If Not dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected Then dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected = True
      If IsNull(dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value) Then
        picImage.Image = Nothing
        Exit Sub
      End If
      ' GetStoredFile turns the cell value into bytes, and an empty result clears the preview.
      bteByte = GetStoredFile(dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value)
      'We can return from here back to the calling process and avoid executing the following
      If bteByte.Length = 0 Then
        picImage.Image = Nothing
        Exit Sub
      End If
      ' Resets the picture box to the panel's size with scrolling off before loading, so the
      ' previous image's layout does not carry over.
      pnlImageBase.AutoScroll = False
      picImage.SizeMode = PictureBoxSizeMode.Normal
      picImage.Left = 0
      picImage.Top = 0
      picImage.Width = pnlImageBase.Width
      picImage.Height = pnlImageBase.Height
      ' The stream is not closed, because Image.FromStream needs its stream to stay open for as
      ' long as the image is used.
      ioStream = New MemoryStream(bteByte)
      ' The old image is disposed only after the new one is assigned, so the picture box never
      ' holds a disposed image.
      Dim imgOld As Image = picImage.Image
      picImage.Image = Image.FromStream(ioStream)
      If imgOld IsNot Nothing Then imgOld.Dispose()
      ' An image larger than the panel in either direction switches to AutoSize with scrolling.
      ' For example, an 800 by 600 image in a 400 by 300 panel scrolls, while a 300 by 200 image
      ' stays at the top left.
      If picImage.Image.Width > picImage.Width OrElse picImage.Image.Height > picImage.Height Then
        pnlImageBase.AutoScroll = True
        picImage.SizeMode = PictureBoxSizeMode.AutoSize
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Fills Pricing Grid.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="11" day="30" year="2016"></history>
  ''' <history month="11" day="30" year="2012"></history>
  ''' <history month="4" day="2" year="2009"></history>
  ''' <history month="11" day="4" year="2011"></history>
  ''' <history month="8" day="1" year="2006"></history>
  '''******************************************************************************
  Private Sub FillPricing()

    Dim intPricingMethodWidth As Integer
    Dim intPricingMethodDisplayIndex As Integer
    Dim cmdPricingMethod As DataGridViewComboBoxColumn

    Try
      dgvPricing.DataSource = dvwPricing
      ' The first column is frozen and read-only.
      dgvPricing.Columns(0).Frozen = True
      dgvPricing.Columns(0).ReadOnly = True
      ' The bound text column for pricing method is replaced with a combo column that reuses its
      ' width, display index and name. The new column is inserted at position 1 so it sits beside
      ' the frozen first column.
      intPricingMethodWidth = dgvPricing.Columns("Pricing Method").Width
      intPricingMethodDisplayIndex = dgvPricing.Columns("Pricing Method").DisplayIndex
      dgvPricing.Columns.Remove("Pricing Method")
      cmdPricingMethod = New DataGridViewComboBoxColumn
      cmdPricingMethod.DataPropertyName = "Pricing Method"
      cmdPricingMethod.ValueMember = "Description"
      ' The second argument passes whether the category type code is not "RES", so the list of
      ' pricing methods offered depends on the category type.
      cmdPricingMethod.DataSource = PricingMethods(True,
        CType(TELLERAObject, Resource).ResourceCategoryTypeCode <> "RES")
      ' With DisplayStyle set to Nothing the combo looks like a plain text cell until it is
      ' edited.
      cmdPricingMethod.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
      cmdPricingMethod.HeaderText = "Pricing Method"
      cmdPricingMethod.Name = "Pricing Method"
      cmdPricingMethod.Width = intPricingMethodWidth
      cmdPricingMethod.Frozen = True
      cmdPricingMethod.SortMode = DataGridViewColumnSortMode.Automatic
      cmdPricingMethod.DisplayIndex = intPricingMethodDisplayIndex
      dgvPricing.Columns.Insert(1, cmdPricingMethod)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Fills Production Items.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	  Filters Grid by selected Production Area.
  ''' 	</remarks>
  ''' 	<history month="4" day="23" year="2012"></history>
  ''' <history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub FillProductionItems()

    Try
      ' When the check returns EMSIDNothing, the selection is set to -1, which means no area
      ' filter.
      If cboProductionArea.CheckValueSelected = Common.Constants.EMSIDNothing Then cboProductionArea.SelectedValue = -1
      If cboProductionArea.SelectedValue <> -1 Then
        ' A selected area restricts the view by ID. For example, area 7 gives the filter
        ' "ProductionAreaID = 7", and -1 clears the filter.
        dvwProductionItems.RowFilter = "ProductionAreaID = " & cboProductionArea.SelectedValue
      Else
        dvwProductionItems.RowFilter = String.Empty
      End If

      ' The area filter is stored in strFilter before SetFilter runs, so the search filter is
      ' applied after it.
      strFilter = dvwProductionItems.RowFilter
      dgvProductionItems.DataSource = dvwProductionItems
      SetFilter()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Sets Express Checkout Controls.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Private Sub SetExpressCheckout()

    Try
      ' Express Checkout is allowed only for resources available on the web. Otherwise it is
      ' cleared and locked.
      If chkAvailableOnWeb.Checked Then
        chkExpressCheckout.Enabled = True
      Else
        chkExpressCheckout.Checked = False
        chkExpressCheckout.Enabled = False
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''******************************************************************************
  ''' 	<summary>
  ''' 	  Sets Field Data Sources.
  ''' 	</summary>
  ''' 	<remarks>
  ''' 	</remarks>
  ''' 	<history month="10" day="13" year="2016"></history>
  ''' <history month="4" day="19" year="2011">Selected Values not set to defaults</history>
  ''' <history month="4" day="19" year="2011"></history>
  '''******************************************************************************
  Protected Overrides Sub SetFieldDataSources()

    ' The base data sources are set first. FillForm later assigns SelectedValue on these combos,
    ' which only matches an item once these lists are bound.
    MyBase.SetFieldDataSources()

    cboAccount.DataSource = List.Accounts(True)
    ' The grouping and production area lists depend on the resource's CategoryID.
    cboGrouping.DataSource = List.CategoryGroups(CType(TELLERAObject, Resource).CategoryID, True, False)
    cboProductionArea.DataSource = List.ProductionAreas(CType(TELLERAObject, Resource).CategoryID, True, True)

  End Sub

#End Region

End Class
