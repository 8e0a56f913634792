' Shows, hides and resets the category edit form's tabs and fields to suit the selected category
' type and a few checkboxes, then copies the fields into the Category object and saves it. SetTabs
' and SetStatesTab rebuild the tab strip, and SetCategoryTypeFields enables, disables or clears
' controls by type. Both read the shared strCategoryType and load it from the type combo only
' while it is empty, so once it holds a value they keep using it. SaveAndClose calls
' GetFieldValues before Category.Save, and keeps the form open on a failed save. The colour
' methods store ARGB integers in the states grid, and SetColors repaints from them.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.List

Partial Public Class frmCategoryEdit
   Inherits EditForm

#Region " Private Methods "

   ''' <summary>
   ''' Re-places only the states tab, leaving the other tabs alone. The tab control is hidden while
   ''' pages move and shown again afterwards, and the previously selected index is put back.
   ''' blnSkipStatesCheck is True for the length of the change and is reset only after the tab
   ''' control is shown again.
   ''' </summary>
   Private Sub SetStatesTab()
      Try
         blnSkipStatesCheck = True
         tabItem.Hide()
         Dim intTabPage As Integer = tabItem.SelectedIndex

         If (tabItem.Contains(tabStates)) Then
            tabItem.Controls.Remove(tabStates)
         End If

         ' Once the category's states are in use, the checkbox is disabled so states cannot be
         ' switched off. Its checked value is left as it is.
         If (CType(TELLERAObject, Category).StatesInUse) Then
            chkUseStates.Enabled = False
         End If
         ' The audit tab is taken out and added back after states so that audit stays last. When
         ' states are unchecked, tabStates is simply left out and audit is not touched.
         If (chkUseStates.Checked) Then
            tabItem.TabPages.Remove(tabAudit)
            tabItem.TabPages.AddRange(New TabPage() {tabStates, tabAudit})
         End If

         tabItem.SelectedIndex = intTabPage
         tabItem.Show()
         blnSkipStatesCheck = False
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

   ''' <summary>
   ''' Removes every optional tab and adds the needed ones back in a fixed order: Calculations,
   ''' Buildings, Provider and TermsAndConditions or RequiredFields, States, then Audit. For
   ''' example, a Food category with all buildings unchecked and states checked ends with
   ''' Calculations, Buildings, Provider, TermsAndConditions, States and Audit after the pages that
   ''' are never removed.
   ''' </summary>
   Private Sub SetTabs()
      Try
         tabItem.Hide()
         Dim intTabPage As Integer = tabItem.SelectedIndex

         If (tabItem.TabPages.Contains(tabBuildings)) Then
            tabItem.TabPages.Remove(tabBuildings)
         End If
         If (tabItem.TabPages.Contains(tabCalculations)) Then
            tabItem.TabPages.Remove(tabCalculations)
         End If
         If (tabItem.TabPages.Contains(tabRequiredFields)) Then
            tabItem.TabPages.Remove(tabRequiredFields)
         End If
         If (tabItem.TabPages.Contains(tabProvider)) Then
            tabItem.TabPages.Remove(tabProvider)
         End If
         If (tabItem.TabPages.Contains(tabStates)) Then
            tabItem.TabPages.Remove(tabStates)
         End If
         If (tabItem.TabPages.Contains(tabTermsAndConditions)) Then
            tabItem.TabPages.Remove(tabTermsAndConditions)
         End If
         If (tabItem.TabPages.Contains(tabAudit)) Then
            tabItem.TabPages.Remove(tabAudit)
         End If

         If (strCategoryType = String.Empty) Then
            strCategoryType = CType(cboCategoryType.SelectedValue, String)
         End If

         ' Calculations is added before Buildings, so this type check is made separately from the
         ' one below to keep that order.
         Select Case GetCategoryType(strCategoryType)
            Case CategoryType.Food, CategoryType.BeverageAttended, CategoryType.BeverageUnattended
               tabItem.TabPages.Add(tabCalculations)
         End Select

         If Not (chkAllBuildings.Checked) Then
            tabItem.TabPages.Add(tabBuildings)
         End If

         Select Case GetCategoryType(strCategoryType)
            Case CategoryType.Food, CategoryType.BeverageAttended, CategoryType.BeverageUnattended
               tabItem.TabPages.Add(tabProvider)
               tabItem.TabPages.Add(tabTermsAndConditions)
            Case CategoryType.Activities
               tabItem.TabPages.Add(tabRequiredFields)
         End Select

         If (chkUseStates.Checked) Then
            tabItem.TabPages.Add(tabStates)
         End If
         ' Audit is always added last, whatever the type.
         tabItem.TabPages.Add(tabAudit)
         tabItem.SelectedIndex = intTabPage
         tabItem.Show()
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

   ''' <summary>
   ''' Sets which controls are enabled for the category type and resets values that do not apply. A
   ''' type only enables what it needs; controls that a branch does not mention keep whatever state
   ''' an earlier call left. For example, the Case Else branch of the last Select never touches
   ''' cboDefaultService or chkUseStates.
   ''' </summary>
   Private Sub SetCategoryTypeFields()
      Try
         If (strCategoryType = String.Empty) Then
            strCategoryType = CType(cboCategoryType.SelectedValue, String)
         End If

         Dim intCategoryType As CategoryType = GetCategoryType(strCategoryType)

         ' Express checkout and the external-service panel are open only to Equipment and
         ' Activities. Activities also clears external service, and every other type clears both.
         Select Case intCategoryType
            Case CategoryType.Equipment
               chkExpressCheckout.Enabled = True
               pnlExternalService.Enabled = True
            Case CategoryType.Activities
               chkExpressCheckout.Enabled = True
               chkVisitor.Enabled = True
               chkExternalService.Checked = False
               pnlExternalService.Enabled = False
            Case Else
               chkExpressCheckout.Checked = False
               chkExpressCheckout.Enabled = False
               chkExternalService.Checked = False
               pnlExternalService.Enabled = False
         End Select

         ' Visitor can be chosen only for Activities. Every other type unchecks and disables it.
         If (intCategoryType <> CategoryType.Activities) Then
            chkVisitor.Checked = False
            chkVisitor.Enabled = False
         End If

         pnlVirtual.Enabled = True

         ' BeverageAttended gets ResourceBlocks(False) and every other type gets the default list.
         ' The selection is then reset to DoesNotMatter, because a new data source replaces the
         ' old selection.
         If (intCategoryType = CategoryType.BeverageAttended) Then
            cboDefaultTimeInUseMethod.DataSource = ResourceBlocks(False)
         Else
            cboDefaultTimeInUseMethod.DataSource = ResourceBlocks()
         End If
         cboDefaultTimeInUseMethod.SelectedValue = ResourceBlock.DoesNotMatter

         Select Case intCategoryType
            ' Equipment, Staffing and Activities switch off quick-mode service and quantity,
            ' states, PO and billing prompts, currency, time-in-use and quantity type. Each of
            ' these is also set back to a fixed value, such as currency 1 and quantity type None.
            Case CategoryType.Equipment, CategoryType.Staffing, CategoryType.Activities
               cboDefaultService.SelectedValue = 0
               cboDefaultService.Enabled = False
               cboDefaultQuantity.SelectedValue = QuickModeQuantityFlag.One
               cboDefaultQuantity.Enabled = False
               lblQuickModeQuantity.Enabled = False
               chkExpandGroupings.Enabled = False
               chkUseProductionItems.Checked = False
               chkUseProductionItems.Enabled = False
               chkUseStates.Checked = False
               cboDefaultState.SelectedValue = 0
               chkUseStates.Enabled = False
               cboDefaultState.Enabled = False
               lblDefaultState.Enabled = False
               chkPONumberRequired.Checked = False
               chkBillingReferenceRequired.Checked = False
               chkPONumberRequired.Enabled = False
               chkBillingReferenceRequired.Enabled = False
               cboCurrencySymbol.SelectedValue = 1
               cboCurrencySymbol.Enabled = False
               If (intCategoryType = CategoryType.Staffing) Then
                  chkDisplayOnWeb.Checked = False
                  chkUseCutOff.Checked = False
                  ' AllowServiceOnlyRequest is written straight to the Category, since
                  ' GetFieldValues has no control that would carry it.
                  CType(TELLERAObject, Category).AllowServiceOnlyRequest = False
                  pnlVirtual.Enabled = False
               End If
               lblDefaultTimeInUseMethod.Enabled = False
               cboDefaultTimeInUseMethod.Enabled = False
               cboDefaultTimeInUseMethod.SelectedValue = ResourceBlock.DoesNotMatter
               cboDefaultQuantityType.DataSource = DefaultQuantityTypes(True, False)
               lblDefaultQuantityType.Enabled = False
               cboDefaultQuantityType.Enabled = False
               cboDefaultQuantityType.SelectedValue = DefaultQuantityType.None
            ' Food and BeverageUnattended re-enable these controls but do not restore any value an
            ' earlier type cleared. Food gets DefaultQuantityTypes(False, True) and
            ' BeverageUnattended gets (False, False). Both default to OneTotal.
            Case CategoryType.Food, CategoryType.BeverageUnattended
               cboDefaultService.Enabled = True
               cboDefaultQuantity.Enabled = True
               lblQuickModeQuantity.Enabled = True
               chkExpandGroupings.Enabled = True
               chkUseStates.Enabled = True
               lblDefaultState.Enabled = True
               chkPONumberRequired.Enabled = True
               chkBillingReferenceRequired.Enabled = True
               cboCurrencySymbol.Enabled = True
               lblDefaultTimeInUseMethod.Enabled = True
               cboDefaultTimeInUseMethod.Enabled = True
               If (intCategoryType = CategoryType.Food) Then
                  cboDefaultQuantityType.DataSource = DefaultQuantityTypes(False, True)
               Else
                  cboDefaultQuantityType.DataSource = DefaultQuantityTypes(False, False)
               End If
               lblDefaultQuantityType.Enabled = True
               cboDefaultQuantityType.Enabled = True
               cboDefaultQuantityType.SelectedValue = DefaultQuantityType.OneTotal
               ' Production items can be chosen only while the category has no production areas.
               chkUseProductionItems.Enabled = Not (CType(TELLERAObject, Category).ProductionAreasExist)
            ' BeverageAttended matches Food except that the default service is forced to 0 and
            ' locked.
            Case CategoryType.BeverageAttended
               cboDefaultService.SelectedValue = 0
               cboDefaultService.Enabled = False
               cboDefaultQuantity.Enabled = True
               lblQuickModeQuantity.Enabled = True
               chkExpandGroupings.Enabled = True
               chkUseStates.Enabled = True
               lblDefaultState.Enabled = True
               chkPONumberRequired.Enabled = True
               chkBillingReferenceRequired.Enabled = True
               cboCurrencySymbol.Enabled = True
               lblDefaultTimeInUseMethod.Enabled = True
               cboDefaultTimeInUseMethod.Enabled = True
               cboDefaultQuantityType.DataSource = DefaultQuantityTypes(False, False)
               lblDefaultQuantityType.Enabled = True
               cboDefaultQuantityType.Enabled = True
               cboDefaultQuantityType.SelectedValue = DefaultQuantityType.OneTotal
               chkUseProductionItems.Enabled = Not (CType(TELLERAObject, Category).ProductionAreasExist)
            ' The remaining types switch off quantity type, production items, PO and billing
            ' prompts, and currency. The other controls keep their current state.
            Case Else
               cboDefaultQuantityType.DataSource = DefaultQuantityTypes(True, False)
               lblDefaultQuantityType.Enabled = False
               cboDefaultQuantityType.Enabled = False
               cboDefaultQuantityType.SelectedValue = DefaultQuantityType.None
               chkUseProductionItems.Checked = False
               chkUseProductionItems.Enabled = False
               chkPONumberRequired.Checked = False
               chkBillingReferenceRequired.Checked = False
               chkPONumberRequired.Enabled = False
               chkBillingReferenceRequired.Enabled = False
               cboCurrencySymbol.SelectedValue = 1
               cboCurrencySymbol.Enabled = False
         End Select
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

#End Region

#Region " Protected Methods "

   ''' <summary>
   ''' Fills the combos after the base class has set up its own sources. The service list is built
   ''' for this category's ID, and the currency list is built with the category's current
   ''' CurrencySymbolID.
   ''' </summary>
   Protected Overrides Sub SetFieldDataSources()
      MyBase.SetFieldDataSources()

      cboCategoryType.DataSource = CategoryTypes()
      cboDefaultService.DataSource = CategoryServices(CType(TELLERAObject, Category).ID, True)
      cboDefaultQuantity.DataSource = QuickModeQuanitiyFlags()
      cboDefaultTimeInUseMethod.DataSource = ResourceBlocks()
      cboExternalProvider.DataSource = CategoryExternalProviders()
      cboCurrencySymbol.DataSource = Currencies(CType(TELLERAObject, Category).CurrencySymbolID)
   End Sub

   ''' <summary>
   ''' Copies each control into the Category before Save. Combos are read through
   ''' CheckValueSelected, and dvwStates itself is handed over as States.
   ''' </summary>
   Protected Overrides Sub GetFieldValues()
      MyBase.GetFieldValues()

      With CType(TELLERAObject, Category)
         .Description = txtDescription.Text
         .PrintSequence = txtPrintSequence.Value
         .ResourceCategoryTypeCode = CType(cboCategoryType.SelectedValue, String)
         .DefaultServeTypeID = CType(cboDefaultService.CheckValueSelected, Integer)
         .EmailAddress = txtEmailAddress.Text
         .DisplayOnWeb = chkDisplayOnWeb.Checked
         .AllBuildings = chkAllBuildings.Checked
         .AllowNotesEdit = chkAllowNotesEdit.Checked
         .ProviderName = txtProviderName.Text
         .Address1 = txtAddress1.Text
         .Address2 = txtAddress2.Text
         .City = txtCity.Text
         .State = txtState.Text
         .ZipCode = txtZipCode.Text
         .Country = txtCountry.Text
         .Phone = txtPhone.Text
         .Fax = txtFax.Text
         .InternationalFormat = chkInternational.Checked
         .ExpandGroupings = chkExpandGroupings.Checked
         .UseCutOff = chkUseCutOff.Checked
         .CutOffTime = timCutOffTime.TimeSelected
         .CutOffDays = CInt(numCutOffDays.Value)
         .CutOffHours = CInt(numCutOffHours.Value)
         .QuickModeQuantityFlag = CType(cboDefaultQuantity.CheckValueSelected, QuickModeQuantityFlag)
         .ExpressCheckout = chkExpressCheckout.Checked
         .DefaultTimeInUseMethod = CType(cboDefaultTimeInUseMethod.CheckValueSelected, ResourceBlock)
         .DefaultQuantityType = CType(cboDefaultQuantityType.CheckValueSelected, DefaultQuantityType)
         .BillingReferenceRequired = chkBillingReferenceRequired.Checked
         .PONumberRequired = chkPONumberRequired.Checked
         .AllowWeekendAdd = chkAllowWeekendAdd.Checked
         .WebSequence = CInt(numWebSequence.Value)
         .MinAmount = numMinAmount.Value
         .UseProductionAreas = chkUseProductionItems.Checked
         .ExternalService = chkExternalService.Checked
         .UseStates = chkUseStates.Checked
         .States = dvwStates
         .DefaultStateID = CType(cboDefaultState.CheckValueSelected, Integer)
         .ExcludeFromServicesIndicator = chkExcludeFromServicesIndicator.Checked
         .CurrencySymbolID = CType(cboCurrencySymbol.CheckValueSelected, Integer)
         .Visitor = chkVisitor.Checked
         ' BEOColumn is 1 only when the first radio button is checked; any other case stores 2.
         If (rdoBEOColumn1.Checked) Then
            .BEOColumn = 1
         Else
            .BEOColumn = 2
         End If

         ' Terms and conditions come from whichever editor the radio buttons select, so the hidden
         ' editor's text is ignored.
         If (rdoHTML.Checked) Then
            .TermsAndConditions = txtHTML.BodyHtml
         Else
            .TermsAndConditions = txtPlainText.Text
         End If

         ' The provider's display text is kept only when external service is on and the selection
         ' is neither EMSIDNothing nor 0. Otherwise an empty string is stored, even if a provider
         ' is still selected.
         If (chkExternalService.Checked) AndAlso
            (cboExternalProvider.CheckValueSelected <> Common.Constants.EMSIDNothing AndAlso
            cboExternalProvider.CheckValueSelected <> 0) Then
            .ExternalProvider = cboExternalProvider.Text
         Else
            .ExternalProvider = String.Empty
         End If

         .Buildings = pikBuildings.Items
         .Calculations = pikCalculations.Items
         .RequiredFields = pikRequiredFields.Items

      End With
   End Sub

   ''' <summary>
   ''' Builds captions from the configured titles. For example, a plural building title of "Rooms"
   ''' gives "Available To All Rooms:".
   ''' </summary>
   Protected Overrides Sub SetLabels()
      MyBase.SetLabels()
      tabBuildings.Text = TELLERASettings.BuildingTitlePlural
      chkAllBuildings.Text = "Available To All " + TELLERASettings.BuildingTitlePlural + ":"
      chkBillingReferenceRequired.Text = "Prompt For " + TELLERASettings.BillingReferenceTitleSingular + ":"
      chkPONumberRequired.Text = "Prompt For " + TELLERASettings.PONumberTitle + ":"
   End Sub

   ''' <summary>
   ''' Saves only when OK was clicked and data changed. Cancel, or OK with no changes, just closes
   ''' without setting DialogResult.
   ''' </summary>
   Protected Overrides Sub SaveAndClose()
      Try
         Cursor = Cursors.WaitCursor

         If (OKClicked) Then
            If (DataChanged) Then
               ' Focus moves to OK before any values are read, so the control being edited gives
               ' up focus first.
               btnOK.Focus()
               If (tabItem.SelectedTab Is tabStates) Then
                  tabItem.SelectedTab = tabDescription
                  dvwStates.RowFilter = "LEN(TRIM(Description)) <> 0" 'This will remove any blank rows and also check to see if the
                  'selectedvalue is part of the dataview.
                  cboDefaultState.SelectedValue = intDefaultValue
               End If
               ' GetFieldValues must run after the states filter and default-state reset above, so
               ' the Category receives the filtered view and the restored selection.
               GetFieldValues()

               ' A failed save keeps the form open only when the object is not flagged Invalid. If
               ' Save returns False and Invalid is True, the code still sets DialogResult.OK and
               ' closes.
               If Not (CType(TELLERAObject, Category).Save()) AndAlso Not (CType(TELLERAObject, Category).Invalid) Then
                  ' When the failing field is States, the default-state combo is re-selected from
                  ' the saved DefaultStateID before focus moves.
                  If (CType(TELLERAObject, Category).SelectedFieldName = "States") Then
                     If (chkUseStates.Checked) Then
                        dvwStates.RowFilter = "LEN(TRIM(Description)) <> 0" 'This will remove any blank rows and also check to see if the
                        'selectedvalue is part of the dataview.
                        If CType(TELLERAObject, Category).DefaultStateID = 0 Then
                           cboDefaultState.SelectedValue = 0
                        Else
                           cboDefaultState.SelectedValue = CType(TELLERAObject, Category).DefaultStateID
                        End If
                        ' After the selection is restored, rows whose ID is 0 are also hidden; the
                        ' concatenation yields "... AND ID <> 0".
                        dvwStates.RowFilter = "LEN(TRIM(Description)) <> 0 AND ID <> " & 0
                     End If
                  End If
                  ' Moves focus to the field the Category named as failing. Exit Sub skips Close,
                  ' but Finally still restores the cursor.
                  Common.BaseObjects.Functions.SelectField(Me, CType(TELLERAObject, Category).SelectedFieldName)
                  Exit Sub
               End If
               DialogResult = DialogResult.OK
            End If
         End If

         Close()
      Catch ex As Exception
         ErrorHandler(ex)
      Finally
         Cursor = Cursors.Default
      End Try
   End Sub

#Region " Color Methods "

   ''' <summary>
   ''' Asks for a colour and stores it on every selected states row. With no row selected, the
   ''' exception message is passed to ErrorHandler and nothing changes.
   ''' </summary>
   Private Sub SetColor()
      Dim dgvr As DataGridViewRow
      Try
         If (dgvStates.SelectedRows.Count = 0) Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

         Cursor = Cursors.WaitCursor
         If (clrState.ShowDialog(Me) = DialogResult.OK) Then
            DataChanged = True
            For Each dgvr In dgvStates.SelectedRows
               ' Edited is set to 1 on each row because AcceptChanges below clears the rows' own
               ' modified state.
               dgvr.Cells("Edited").Value = 1
               dgvr.Cells("HighlightColor").Value = clrState.Color.ToArgb
            Next
         End If
         ' AcceptChanges and the repaint run even when the colour dialog is cancelled.
         dvwStates.Table.AcceptChanges()
         SetColors()
      Catch ex As Exception
         ErrorHandler(ex)
      Finally
         Cursor = Cursors.Default
      End Try
   End Sub

   ''' <summary>
   ''' Removes highlighting from the selected rows by storing 0, which SetColors treats as no
   ''' colour. As in SetColor, Edited marks each row.
   ''' </summary>
   Private Sub ClearColor()
      Dim dgvr As DataGridViewRow
      Try
         If (dgvStates.SelectedRows.Count = 0) Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
         Cursor = Cursors.WaitCursor
         DataChanged = True
         For Each dgvr In dgvStates.SelectedRows
            dgvr.Cells("Edited").Value = 1
            dgvr.Cells("HighlightColor").Value = 0
         Next
         dvwStates.Table.AcceptChanges()
         SetColors()
      Catch ex As Exception
         ErrorHandler(ex)
      Finally
         Cursor = Cursors.Default
      End Try
   End Sub

   Private Sub SetColors()
      Dim dgvr As DataGridViewRow
      Try
         For Each dgvr In dgvStates.Rows
            ' Zero means no highlight, so a colour whose ARGB value is 0 (transparent black)
            ' cannot be told apart from none. A null cell counts as 0. Rows with 0 go back to the
            ' grid's default colours.
            If (Nz(dgvr.Cells("HighlightColor").Value, 0) <> 0) Then
               ' Both normal and selection back colours are set, so the colour still shows while
               ' the row is highlighted.
               dgvr.Cells("Color").Style.BackColor = Color.FromArgb(CInt(dgvr.Cells("HighlightColor").Value))
               dgvr.Cells("Color").Style.SelectionBackColor = Color.FromArgb(CInt(dgvr.Cells("HighlightColor").Value))
            Else
               dgvr.Cells("Color").Style.BackColor = Color.Empty
               dgvr.Cells("Color").Style.SelectionBackColor = Color.Empty
            End If
         Next
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

#End Region

#Region " HTML Methods "

   ''' <summary>
   ''' Shows only the editor the radio buttons select and puts focus in it, matching the choice
   ''' GetFieldValues reads.
   ''' </summary>
   Private Sub SetHTMLControl()
      Try
         If (rdoHTML.Checked) Then
            txtHTML.Visible = True
            txtHTML.Focus()
            txtPlainText.Visible = False
         Else
            txtPlainText.Visible = True
            txtPlainText.Focus()
            txtHTML.Visible = False
         End If
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

   Private Sub SetHTMLText()
      Try
         'check for default HTML here.
         If (txtHTML.BodyHtml = "<P>&nbsp;</P>") Then txtHTML.BodyHtml = String.Empty
         ' The HTML body is copied as is, tags included, into the plain-text box. An editor
         ' holding only the empty paragraph is cleared first, so the plain-text box gets an empty
         ' string instead of that markup.
         txtPlainText.Text = txtHTML.BodyHtml
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

#End Region

#End Region

End Class
