' Loads one Room, held in TELLERAObject, into this edit form and sets up the grids, pickers and
' tabs that edit it. FillForm copies the scalar fields to controls. For each child collection it
' uses the Room's own list when one is present, or loads a default list when it is Nothing. It
' then calls SetListBoxes to bind those views to grids and SetComponentsTab to reorder tabs by
' classification. The dvw views, the blnAttachmentColumnIsString and blnImageColumnIsString flags
' and the intCurrencySymbolID and intBuildingID fields are shared with the other methods in this
' class. Features are hidden or locked according to license keys, the database PatchNumber and the
' user's security rights.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Partial Public Class frmRoomEdit
    Inherits TELLERA.Common.BaseObjects.EditForm
    ''' <summary>
    ''' Every failure in this method goes to ErrorHandler, and the wait cursor is restored in
    ''' Finally. An exception partway through leaves every later control unfilled, because the
    ''' remaining steps are skipped.
    ''' </summary>
    Protected Overrides Sub FillForm()

        Try

            Cursor = Cursors.WaitCursor

            ' The base-class fill runs before any Room-specific control is touched.
            MyBase.FillForm()

            lblRoomID.Text = CStr(CType(TELLERAObject, Room).ID)

            'Setup Types Tab
            dgvSetupTypes.ReadOnly = False
            dgvSetupTypes.CellBorderStyle = DataGridViewCellBorderStyle.Single
            ' With StandardTab False, the Tab key moves between cells inside the grid rather than
            ' leaving it, which suits in-grid data entry; the same setting is repeated for every
            ' editable grid below.
            dgvSetupTypes.StandardTab = False

            'Pricing Tab
            dgvPricing.ReadOnly = False
            dgvPricing.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvPricing.StandardTab = False

            dgvImages.ReadOnly = False
            dgvImages.RowHeadersVisible = True
            ' Row headers are shown so that whole rows can be selected, and DisableResizing stops
            ' the user from dragging their width.
            dgvImages.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvImages.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvImages.StandardTab = False

            dgvAttachments.ReadOnly = False
            dgvAttachments.RowHeadersVisible = True
            dgvAttachments.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvAttachments.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvAttachments.StandardTab = False

            dgvDrawings.ReadOnly = False
            dgvDrawings.RowHeadersVisible = True
            dgvDrawings.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvDrawings.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvDrawings.StandardTab = False

            ' The three file dialogs start in the user's documents folder
            ' (SpecialFolder.Personal).
            opnAttachment.InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            opnImage.InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            opnDrawing.InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)

            'General Tab
            Me.txtRoomCode.Text = CType(TELLERAObject, Room).Room
            Me.txtDescription.Text = CType(TELLERAObject, Room).Description
            Me.cboRoomClassification.SelectedValue = CType(TELLERAObject, Room).Classification
            Me.cboRoomType.SelectedValue = CType(TELLERAObject, Room).RoomType
            Me.cboBuilding.SelectedValue = CType(TELLERAObject, Room).BuildingID
            Me.cboFloor.SelectedValue = CType(TELLERAObject, Room).FloorID
            Me.cboAccount.SelectedValue = CType(TELLERAObject, Room).AccountID
            Me.cboDefaultSetupType.SelectedValue = CType(TELLERAObject, Room).DefaultSetupTypeID
            Me.txtSize.Value = CType(TELLERAObject, Room).RoomSize
            Me.txtSetupHours.Value = CType(TELLERAObject, Room).SetupHours
            Me.txtTeardownHours.Value = CType(TELLERAObject, Room).TeardownHours
            Me.txtPhone.Text = CType(TELLERAObject, Room).Phone
            Me.txtHVACZone.Text = CType(TELLERAObject, Room).HVACZone
            Me.txtURL.Text = CType(TELLERAObject, Room).URL
            Me.txtExternalReference.Text = CType(TELLERAObject, Room).ExternalReference
            Me.txtSequence.Value = CType(TELLERAObject, Room).Sequence
            Me.txtRoomCards.Value = CType(TELLERAObject, Room).RoomCards
            chkAcademicSpace.Checked = CType(TELLERAObject, Room).Academic
            chkHideGroup.Checked = CType(TELLERAObject, Room).HideGroup
            txtNotes.Text = CType(TELLERAObject, Room).Notes
            txtConfirmationNotes.Text = CType(TELLERAObject, Room).ConfirmationNotes
            txtAlert.Text = CType(TELLERAObject, Room).Alert
            chkRoomAlertDisplayOnWeb.Checked = CType(TELLERAObject, Room).RoomAlertDisplayOnWeb
            chkDisplayOnWeb.Checked = CType(TELLERAObject, Room).DisplayOnWeb
            chkPromptForBillngReference.Checked = CType(TELLERAObject, Room).PromptForBillingReference
            chkCalendaringTBDRoom.Checked = CType(TELLERAObject, Room).CalendaringTBDRoom
            txtCalendaringTBDRoomDescription.Text = CType(TELLERAObject, Room).CalendaringTBDRoomDescription

            ' An unchecked TBD box blanks and disables the description, so any stored description
            ' is not shown while the room is not a TBD room.
            If chkCalendaringTBDRoom.Checked = False Then
                txtCalendaringTBDRoomDescription.Text = String.Empty
                txtCalendaringTBDRoomDescription.Enabled = False
            End If

            ' PatchNumber is compared as a plain integer, so any database below this threshold
            ' hides all three TBD controls whatever the Room holds.
            If DataAccessComponent.PatchNumber < 201801260 Then
                chkCalendaringTBDRoom.Visible = False
                lblCalendaringTBDDescription.Visible = False
                txtCalendaringTBDRoomDescription.Visible = False
            End If

            ' This runs after the TBD checkbox, the description and their visibility have been set
            ' above.
            SetCalendaringTBDRoom()

            ' The building is locked for rooms tied to an SIS room only when this license is
            ' present; otherwise cboBuilding keeps its existing enabled state.
            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.TermsandStudentGroups) Then
                cboBuilding.Enabled = Not CType(TELLERAObject, Room).TiedToSISRoom
            End If

            ' With the license, the checkbox shows RequiresCheckIn and is locked when a no-show
            ' rule depends on the room. Without the license, the whole check-in group is hidden.
            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.CheckInCheckOutofRooms) Then
                ' use the "check in" settings
                chkRequiresCheckIn.Checked = CType(TELLERAObject, Room).RequiresCheckIn
                chkRequiresCheckIn.Enabled = Not CType(TELLERAObject, Room).TiedToNoShowRule
            Else
                gbCheckIn.Visible = False
            End If

            ' The minutes are loaded even when gbCheckIn is hidden, so the value still
            ' round-trips.
            numCheckInMinutes.Value = CType(TELLERAObject, Room).CheckInMinutes

            txtExchangeRoomMailbox1.Text = CType(TELLERAObject, Room).ExchangeRoomMailbox1
            txtExchangeRoomMailbox2.Text = CType(TELLERAObject, Room).ExchangeRoomMailbox2
            txtExchangeRoomMailbox3.Text = CType(TELLERAObject, Room).ExchangeRoomMailbox3
            txtExchangeRoomMailbox4.Text = CType(TELLERAObject, Room).ExchangeRoomMailbox4
            txtExchangeRoomMailbox5.Text = CType(TELLERAObject, Room).ExchangeRoomMailbox5

            ' Only these four free-text boxes are registered for spell checking.
            AddSpellCheckControls(txtDescription, txtNotes, txtConfirmationNotes, txtAlert)

            'Calculations
            If CType(TELLERAObject, Room).Calculations IsNot Nothing Then
                pikCalculations.Items = CType(TELLERAObject, Room).Calculations
            Else
                pikCalculations.Items = List.Calculations(CalculationParentType.Room, 0, CType(TELLERAObject, Room).CurrencySymbolID)
            End If

            'Components Tab
            rpRooms.ParentID = CType(TELLERAObject, Room).ID
            If CType(TELLERAObject, Room).Components IsNot Nothing Then rpRooms.Rooms = CType(TELLERAObject, Room).Components

            'Features
            If CType(TELLERAObject, Room).Features IsNot Nothing Then
                pikFeatures.Items = CType(TELLERAObject, Room).Features
            Else
                pikFeatures.Items = List.Features(FeatureParent.Room, Variables.Status.ActiveOnly)
            End If

            'Excluded Resources Tab
            If CType(TELLERAObject, Room).ExcludedResources IsNot Nothing Then
                pikExcludedResources.Items = CType(TELLERAObject, Room).ExcludedResources
            Else
                pikExcludedResources.Items = List.Resources(Variables.Status.ActiveOnly)
            End If

            'Web Process Templates
            If CType(TELLERAObject, Room).WebTemplates IsNot Nothing Then
                pikWebTemplates.Items = CType(TELLERAObject, Room).WebTemplates
            Else
                pikWebTemplates.Items = List.RoomWebTemplates(Variables.Status.ActiveOnly)
            End If

            'Setup Types Tab
            If CType(TELLERAObject, Room).SetupTypes Is Nothing Then
                dvwSetupTypes = List.SetupTypes(Variables.Status.ActiveOnly)
            Else
                dvwSetupTypes = CType(TELLERAObject, Room).SetupTypes
            End If

            'Pricing Tab
            If CType(TELLERAObject, Room).Pricing Is Nothing Then
                ' The default pricing list is scoped to the Room's current building.
                dvwPricing = List.RoomPricing(Variables.Status.ActiveOnly, CType(TELLERAObject, Room).BuildingID)
            Else
                dvwPricing = CType(TELLERAObject, Room).Pricing
            End If

            'Attachments Tab
            If CType(TELLERAObject, Room).Attachments Is Nothing Then
                ' The Room's column definition is passed on, so the loaded view's StoredFile
                ' column type can differ, and that type is tested just below.
                dvwAttachments = List.Attachments(Variables.Status.ActiveOnly, ParentType.Room, True, CType(TELLERAObject, Room).AttachmentColumnDefinition)
            Else
                dvwAttachments = CType(TELLERAObject, Room).Attachments
            End If

            ' Records whether StoredFile is a string column. FillAttachments adds the "<> ''" test
            ' only in that case, because an empty-string comparison only makes sense against
            ' string data.
            blnAttachmentColumnIsString = (CStr(dvwAttachments.Table.Columns("StoredFile").DataType.ToString) = "System.String")

            'Images
            If CType(TELLERAObject, Room).Images Is Nothing Then
                dvwImages = List.Images(Variables.Status.ActiveOnly, ParentType.Room, True, CType(TELLERAObject, Room).ImageColumnDefinition)
            Else
                dvwImages = CType(TELLERAObject, Room).Images
            End If

            ' Same test for the Image column, read later by FillImages.
            blnImageColumnIsString = CStr(dvwImages.Table.Columns("Image").DataType.ToString) = "System.String"

            'Drawings
            If CType(TELLERAObject, Room).Drawings Is Nothing Then
                dvwDrawings = List.Drawings(ParentType.Room, Variables.Status.ActiveOnly, True, CType(TELLERAObject, Room).DrawingColumnDefinition)
            Else
                dvwDrawings = CType(TELLERAObject, Room).Drawings
            End If

            'UDFs Tab
            If CType(TELLERAObject, Room).UDFs Is Nothing Then
                dvwUDFs = LocalList.UserDefinedFields(TELLERA.Common.Constants.ParentType.Room, Variables.Status.ActiveOnly)
            Else
                dvwUDFs = CType(TELLERAObject, Room).UDFs
            End If
            ' Hidden = 0 is ANDed onto any existing filter instead of replacing it. For example, a
            ' view already filtered by "A = 1" becomes "A = 1 AND Hidden = 0".
            If dvwUDFs.RowFilter = String.Empty Then
                dvwUDFs.RowFilter = "Hidden = 0"
            Else
                dvwUDFs.RowFilter = dvwUDFs.RowFilter & " AND Hidden = 0"
            End If

            ' Drawings can be created only when the user has a default drawing application set,
            ' meaning any non-empty value.
            btnCreateDrawing.Enabled = (Variables.TELLERAUser.DefaultDrawingApplication <> String.Empty)

            rpRooms.LoadRooms()

            ' This must follow the view assignments and the IsString flags above, because the fill
            ' methods it calls read all of them.
            SetListBoxes()

            ' The Exchange tab is removed only when both conditions hold: the patch is too old or
            ' the sync limit is 0, and the ExchangeSync license is absent. For example, a limit of
            ' 0 with the license keeps the tab, and a limit of 0 without it removes the tab.
            If DataAccessComponent.PatchNumber < 201705160 OrElse Variables.TELLERASettings.ExchangeRoomSyncLimit = 0 Then

                If tabItem.Contains(tabExchangeRoomSync) AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.ExchangeSync) Then
                    tabItem.TabPages.Remove(tabExchangeRoomSync)
                End If

            End If

            SetComponentsTab()

            ' Academic space is shown only with the TermsandStudentGroups license, the same key
            ' that locks the building above.
            chkAcademicSpace.Visible = (Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.TermsandStudentGroups))

            ' Both counters restart at 1 each time the form is filled.
            intAttachmentCounter = 1
            intImageCounter = 1

            SetCostPerHour()

            ' The handler is attached after SetComponentsTab, so the SelectedIndex reset there is
            ' not delivered to tabItem_SelectedIndexChanged through this subscription.
            AddHandler tabItem.SelectedIndexChanged, AddressOf tabItem_SelectedIndexChanged

            If Recovery Then
                Me.Text = Me.Text & " (Recovery)"
            End If

            ' The currency and building are captured from the selected building row. With no
            ' selection, SelectedItem is Nothing and both fields keep their previous values. The
            ' building list must carry a CurrencySymbolID column.
            Dim drvRow As DataRowView = CType(cboBuilding.SelectedItem, DataRowView)

            If drvRow IsNot Nothing Then
                intCurrencySymbolID = CType(drvRow("CurrencySymbolID"), Int32)
                intBuildingID = CType(TELLERAObject, Room).BuildingID
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub
    ''' <summary>
    ''' Gives the excluded-resources picker the building to scope categories by, using -1 when the
    ''' combo reports no selection (EMSIDNothing).
    ''' </summary>
    Private Sub SetCategories()

        Try

            If cboBuilding.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                pikExcludedResources.CategoryBuildingID = -1
            Else
                pikExcludedResources.CategoryBuildingID = CInt(cboBuilding.SelectedValue)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Reloads pricing for this room and the currently selected building, then rebinds the grid. An
    ''' empty SelectedValue converts to 0 through CInt. blnPricingSet is cleared before FillPricing
    ''' runs.
    ''' </summary>
    Private Sub SetRoomPricing()
        Try

            dvwPricing = List.RoomPricing(CType(TELLERAObject, Room).ID, CInt(cboBuilding.SelectedValue))
            blnPricingSet = False
            FillPricing()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Guards FormActivated so that its first-activation work runs once per form instance.
    ''' </summary>
    Private blnFormActivated As Boolean
    Protected Overrides Sub FormActivated()

        MyBase.FormActivated()

        Try

            If Not blnFormActivated Then

                blnFormActivated = True

                ' Focus goes to the room code only if the first tab is showing when the form first
                ' activates.
                If tabItem.SelectedIndex = 0 Then
                    txtRoomCode.Focus()
                End If


            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds every grid to its view and must run after FillForm has assigned those views. Sorting
    ''' is disabled on the UDF grid.
    ''' </summary>
    Private Sub SetListBoxes()

        Try

            FillSetupTypes()

            FillPricing()

            FillAttachments()
            FillImages()
            FillDrawings()

            dgvUDFs.DataSource = dvwUDFs
            Common.Controls.Functions.DisableSort(dgvUDFs)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Columns 0 and 4 are made read-only by position, so this depends on the column order of the
    ''' setup-types view. UpdateDefaultSetupTypeList runs only after the grid is bound.
    ''' </summary>
    Private Sub FillSetupTypes()

        Try

            dgvSetupTypes.DataSource = dvwSetupTypes

            dgvSetupTypes.Columns(0).ReadOnly = True
            dgvSetupTypes.Columns(4).ReadOnly = True

            UpdateDefaultSetupTypeList()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub FillPricing()

        Try

            dgvPricing.DataSource = dvwPricing

            dgvPricing.Columns(0).Frozen = True
            dgvPricing.Columns(0).ReadOnly = True

            Dim intWidth As Integer = dgvPricing.Columns("Pricing Method").Width
            Dim intDisplayIndex As Integer = dgvPricing.Columns("Pricing Method").DisplayIndex
            dgvPricing.Columns.Remove("Pricing Method")

            Dim cboPricingMethod As New DataGridViewComboBoxColumn
            cboPricingMethod.DataPropertyName = "Pricing Method"
            cboPricingMethod.ValueMember = "Description"
            ' ValueMember is Description, so the cell stores the method's description text, which
            ' matches what the view's column holds.
            cboPricingMethod.DataSource = LocalList.PricingMethods(True, False)
            ' DisplayStyle Nothing draws no drop-down button until the cell is being edited.
            cboPricingMethod.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
            cboPricingMethod.HeaderText = "Pricing Method"
            cboPricingMethod.Name = "Pricing Method"
            cboPricingMethod.Width = intWidth
            ' Freezing this column keeps it next to frozen column 0, so both stay in view when the
            ' grid scrolls sideways.
            cboPricingMethod.Frozen = True
            cboPricingMethod.SortMode = DataGridViewColumnSortMode.Automatic
            cboPricingMethod.DisplayIndex = intDisplayIndex
            dgvPricing.Columns.Insert(1, cboPricingMethod)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub FillAttachments()

        Try

            Cursor = Cursors.WaitCursor

            ' This filter replaces any earlier RowFilter on the view and hides attachment rows
            ' that have no stored file.
            If blnAttachmentColumnIsString Then
                dvwAttachments.RowFilter = "StoredFile Is Not Null AND StoredFile <> ''"
            Else
                dvwAttachments.RowFilter = "StoredFile Is Not Null"
            End If

            dgvAttachments.DataSource = dvwAttachments

            ' Read-only cells are set per row after binding, because the rows exist only once
            ' DataSource is assigned.
            For Each drdRow As DataGridViewRow In dgvAttachments.Rows
                SetReadOnlyAttachmentCells(drdRow.Index)
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub FillDrawings()

        Try

            Cursor = Cursors.WaitCursor

            ' Rows with an empty File Location are filtered out, and this replaces any earlier
            ' filter.
            dvwDrawings.RowFilter = "[File Location] <> ''"
            dgvDrawings.DataSource = dvwDrawings

            For Each drdRow As DataGridViewRow In dgvDrawings.Rows
                SetReadOnlyDrawingCells(drdRow.Index)
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub FillImages()

        Try

            Cursor = Cursors.WaitCursor

            If blnImageColumnIsString Then
                dvwImages.RowFilter = "Image Is Not Null AND Image <> ''"
            Else
                dvwImages.RowFilter = "Image Is Not Null"
            End If

            dgvImages.DataSource = dvwImages

            ' The preview is refreshed for whichever row is current after binding.
            DisplayImage()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ' ------------------------------------------------------------------------------------------
    ' Display Image
    ' ------------------------------------------------------------------------------------------
    Private Sub DisplayImage()

        Try

            ' Disabled first, so only a selected PDF row turns it back on.
            btnViewPDF.Enabled = False


            ' No preview is shown when the grid is empty, has no current cell, or has more than
            ' one row selected.
            If dgvImages.Rows.Count = 0 OrElse dgvImages.CurrentCell Is Nothing OrElse dgvImages.SelectedRows.Count > 1 Then
                picImage.Image = Nothing
                Exit Sub
            End If

            ' The current row is forced into the selection so that the preview and the highlighted
            ' row agree.
            If Not dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected Then
                dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected = True
            End If

            ' PDFs are never rendered in picImage: the picture is cleared, and the View PDF button
            ' is enabled instead.
            If Functions.IsNull(dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value) OrElse dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("FileExtension").Value = ".pdf" Then
                picImage.Image = Nothing
                If dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("FileExtension").Value = ".pdf" Then
                    btnViewPDF.Enabled = True
                End If
                Exit Sub
            End If

            Dim bytImage As Byte()

            bytImage = Functions.GetStoredFile(dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value)

            ' A zero-length stored file clears the picture and returns before the panel and picture box are reset.
            If bytImage.Length = 0 Then
                picImage.Image = Nothing
                Exit Sub
            End If


            ' Scrolling and sizing are reset before each load, so the previous image's layout does
            ' not carry over.
            pnlImageBase.AutoScroll = False

            picImage.SizeMode = PictureBoxSizeMode.Normal
            picImage.Left = 0
            picImage.Top = 0
            picImage.Width = pnlImageBase.Width
            picImage.Height = pnlImageBase.Height

            ' The new image is assigned before the old one is disposed, so picImage never holds a
            ' disposed image. The MemoryStream stays open because GDI+ needs the stream for the
            ' image's lifetime.
            Dim imgOld As Image = picImage.Image
            picImage.Image = Image.FromStream(New System.IO.MemoryStream(bytImage))
            If imgOld IsNot Nothing Then imgOld.Dispose()

            ' For example, with a 400x300 panel and an 800x200 image, the width exceeds the panel.
            ' AutoSize then grows the picture box to 800x200, and the panel scrolls. An image that
            ' fits keeps Normal mode at the top left.
            If picImage.Image.Width > picImage.Width OrElse picImage.Image.Height > picImage.Height Then
                pnlImageBase.AutoScroll = True
                picImage.SizeMode = PictureBoxSizeMode.AutoSize
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ' ------------------------------------------------------------------------------------------
    ' Set Components Tab
    ' ------------------------------------------------------------------------------------------
    Private Sub SetComponentsTab()

        Dim intIndex As Integer

        Try

            ' Raised while tabs are removed and re-added. The tab control is hidden meanwhile, and
            ' its selected index is saved and restored at the end.
            blnSkipComponentsCheck = True

            tabItem.Hide()
            intIndex = tabItem.SelectedIndex
            ' The Components tab is always taken out first and comes back only for component
            ' rooms.
            If tabItem.Contains(tabComponents) Then
                tabItem.Controls.Remove(tabComponents)
            End If

            ' Changes need to be mirrored in Form setting
            If Recovery = False Then
                ' Classification is locked when bookings exist or the room is itself a component,
                ' but not in recovery mode.
                If CType(TELLERAObject, Room).BookingsExist OrElse CType(TELLERAObject, Room).IsComponent = True Then
                    cboRoomClassification.Enabled = False
                End If
            End If

            ' For component rooms, these tabs are pulled out and appended in a fixed order, with
            ' Components first and Audit last, after whatever pages remain. Excluded Resources is
            ' added back even if it was not present before.
            If cboRoomClassification.SelectedValue = RoomClassification.Component Then

                tabItem.Controls.Remove(tabAudit)
                tabItem.Controls.Remove(tabFeatures)
                tabItem.Controls.Remove(tabAttachments)
                tabItem.Controls.Remove(tabImages)
                tabItem.Controls.Remove(tabDrawings)
                tabItem.Controls.Remove(tabUDFs)
                tabItem.Controls.Remove(tabWebProcessTemplates)

                If tabItem.TabPages.Contains(tabExcludedResources) Then
                    tabItem.TabPages.Remove(tabExcludedResources)
                End If

                tabItem.Controls.AddRange(New Control() {tabComponents, tabFeatures, tabExcludedResources, tabAttachments, tabImages, tabDrawings, tabUDFs, tabWebProcessTemplates, tabAudit})
                If Not Recovery Then
                    ' With bookings, the component room selection is locked, except in recovery.
                    If CType(TELLERAObject, Room).BookingsExist Then
                        rpRooms.LockSelection = True
                    End If
                End If

            End If

            ' Runs after the AddRange above, so the web templates tab stays removed unless the web
            ' user limit is above 0 and the user has the DefineEditWebTemplates
            ' permission.
            If Variables.TELLERASettings.WebUserLimit <= 0 OrElse Not Variables.TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebTemplates]) Then

                If tabItem.TabPages.Contains(tabWebProcessTemplates) Then
                    tabItem.TabPages.Remove(tabWebProcessTemplates)
                End If

            End If

            ' The saved index is reapplied after the pages change, which may select a different
            ' page if the order moved.
            tabItem.SelectedIndex = intIndex
            tabItem.Show()

            blnSkipComponentsCheck = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Administrators see every building, and other users get the list filtered for their user ID.
    ''' </summary>
    Protected Overrides Sub SetFieldDataSources()

        MyBase.SetFieldDataSources()

        Dim dvwBuildingsView As DataView

        If Variables.TELLERAUser.Type = UserType.Administrator Then
            dvwBuildingsView = List.Buildings(False, False, True)
        Else
            dvwBuildingsView = List.Buildings(False, False, True, Variables.TELLERAUser.ID, False, True)
        End If

        ' With bookings, only buildings in the Room's current time zone are offered, ANDed onto
        ' any existing filter. For example, with BuildingTimeZoneID 5, a filter "X" becomes "X AND
        ' TimeZoneID = 5".
        If CType(TELLERAObject, Room).BookingsExist Then
            If dvwBuildingsView.RowFilter = String.Empty Then
                dvwBuildingsView.RowFilter = "TimeZoneID = " & CType(TELLERAObject, Room).BuildingTimeZoneID
            Else
                dvwBuildingsView.RowFilter = dvwBuildingsView.RowFilter & " AND TimeZoneID = " & CType(TELLERAObject, Room).BuildingTimeZoneID
            End If
        End If

        cboBuilding.DataSource = dvwBuildingsView
        cboRoomClassification.DataSource = LocalList.RoomClassifications
        cboRoomType.DataSource = List.RoomTypes(True, Variables.Status.ActiveOnly)
        cboFloor.DataSource = List.Floors(True, Variables.Status.ActiveOnly, -1, True, False, CType(TELLERAObject, Room).FloorID)
        cboAccount.DataSource = List.Accounts(True)

    End Sub


End Class
