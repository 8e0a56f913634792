' Shows the resources of one category, lets the user filter them, and opens the related editors,
' browse windows, wizards and reports. SetObjects loads the category once and keeps its
' description, type code and two flags in fields. These values later decide which buttons are
' usable, set the report headings and give new items their defaults. GetListData fetches rows for
' the active/inactive checkboxes and records that view's RowFilter as the base filter. FillList
' then calls SetFilter, which adds the search text on top of that base filter. Every report menu
' item goes through PrintReport, and the import, wizard and groupings windows reload the list
' through FillList when they report changes.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.ReportData
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.BaseObjects
Imports TELLERA.SqlDtos
Imports TELLERA.Common.Controls

''' <summary>
''' Browse list of the resources in one category, where TELLERAParentID is the category ID. Category
''' settings are read once in SetObjects and reused for new items, copies, reports and the wizard.
''' </summary>
Public Class frmResourceBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region
  
#Region "  Class Level Declarations  "
    ''' <summary>
    ''' Copied from the category in SetObjects and passed into each new Resource by NewItem;
    ''' CopyResource takes its inventory setting from the source resource instead.
    ''' </summary>
    Private blnMaintainInventory As Boolean
    Private blnUseProductionAreas As Boolean
    ''' <summary>
    ''' Set only in SetObjects; every report heading and the configuration wizard read it.
    ''' </summary>
    Private strCategoryDescription As String
    ''' <summary>
    ''' Passed to the Resource constructor in NewItem, so new items get the category's type code.
    ''' </summary>
    Private strResourceCategoryTypeCode As String
#End Region
#Region "  Code for Resource Groupings "

    ''' <summary>
    ''' Declared WithEvents so frmGroupings_Closing receives this form's Closing event. Opening
    ''' another groupings window reassigns the field and unhooks the earlier one, so only the latest
    ''' window can trigger a reload.
    ''' </summary>
    Private WithEvents frmGroupings As frmCategoryGroupBrowse
    Private Sub btnGrouping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrouping.Click
        'Opens up the groupings form
        Try
            Cursor = Cursors.WaitCursor
            frmGroupings = New frmCategoryGroupBrowse
            ' Passing this browser's TELLERAParentID limits the groupings window to the same
            ' category. Setting MdiParent opens it as a sibling in the same MDI container, not as
            ' a child of this form.
            frmGroupings.TELLERAParentID = TELLERAParentID
            frmGroupings.ReportName = "rptCategoryGroups"
            frmGroupings.MdiParent = Me.MdiParent
            frmGroupings.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' SetObjects enables this button only for categories of type CAT or RSO.
    ''' </summary>
    Private Sub btnServices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServices.Click
        'Opens the Services & Resources Form
        Dim frmServiceBrowse As frmCategoryServiceBrowse
        Try
            Cursor = Cursors.WaitCursor
            frmServiceBrowse = New frmCategoryServiceBrowse
            frmServiceBrowse.TELLERAParentID = TELLERAParentID
            frmServiceBrowse.ReportName = "rptCategoryServeTypes"
            frmServiceBrowse.MdiParent = Me.MdiParent
            frmServiceBrowse.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnProductionItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductionItems.Click
        'Opens up the Resource || Production Item Form
        DefineProductionItems()
    End Sub

    Private Sub btnPricing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPricing.Click
        'Opens Up resource pricing dropdowns.
        Dim frmNewPricing As frmEditPricing
        Try
            Cursor = Cursors.WaitCursor
            ' The pricing editor is built in resource mode for the category ID. EnableButtons
            ' enables this button only when the grid has rows.
            frmNewPricing = New frmEditPricing(frmEditPricing.PricingType.Resource, TELLERAParentID)
            frmNewPricing.MdiParent = MdiParent
            frmNewPricing.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' The "List" case in PrintReport does not set Category, so this line is the only place the
    ''' list report gets its heading. Each menu handler's type string must match a Case label in
    ''' PrintReport exactly; an unmatched string assigns no new data source.
    ''' </summary>
    Private Sub mnuList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuList.Click
        Dim rptResources As New TELLERA.Configuration.rptResources
        rptResources.Category = strCategoryDescription
        PrintReport(rptResources, "List")
    End Sub
    Private Sub mnuPricing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPricing.Click
        Dim rptResourcePricing As New TELLERA.Configuration.rptResourcePricing
        rptResourcePricing.Category = strCategoryDescription
        PrintReport(rptResourcePricing, "Pricing")
    End Sub

    Private Sub mnuCalculations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalculations.Click
        Dim rptResourceCalculations As New rptResourceCalculations
        rptResourceCalculations.Category = strCategoryDescription
        PrintReport(rptResourceCalculations, "Calculations")
    End Sub

    Private Sub mnuExchangeMailboxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExchangeMailboxes.Click
        Dim rptExchangeMailboxes As New rptResourceExchangeMailboxes
        rptExchangeMailboxes.Category = strCategoryDescription
        PrintReport(rptExchangeMailboxes, "Exchange Mailboxes")
    End Sub

    Private Sub mnuGroupings_Click(sender As Object, e As EventArgs) Handles mnuGroupings.Click
        Dim rptGroupings As New TELLERA.Configuration.rptCategoryGroups
        rptGroupings.Category = strCategoryDescription
        PrintReport(rptGroupings, "Groupings")
    End Sub

    Private Sub mnuServiceTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServiceTypes.Click
        Dim rptServiceTypes As New TELLERA.Configuration.rptCategoryServeTypes
        rptServiceTypes.Category = strCategoryDescription
        PrintReport(rptServiceTypes, "ServiceTypes")
    End Sub
    Private Sub mnuProductionAreas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProductionAreas.Click
        Dim rptProductionAreas As New TELLERA.Configuration.rptProductionAreas
        rptProductionAreas.Category = strCategoryDescription
        PrintReport(rptProductionAreas, "ProductionAreas")
    End Sub

    ''' <summary>
    ''' The list reloads only when the groupings window sets RefreshResourceList, so closing it
    ''' without flagged changes leaves the grid as it is.
    ''' </summary>
    Private Sub frmGroupings_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles frmGroupings.Closing
        'Resets the Resource Grid to account for changes made to the various groupings.
        Try
            If frmGroupings.RefreshResourceList Then FillList()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region " Code for Search Text Box "
    ''' <summary>
    ''' Base RowFilter from the last GetListData call. SetFilter starts from this value each time,
    ''' so clearing the search box brings back the active/inactive filter alone.
    ''' </summary>
    Private strFilter As String
    ''' <summary>
    ''' Each keystroke filters the DataView already in memory again and does not reload data.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        'Filter the Browse List based on the Text in the txtSearch.Text String.
        SetFilter()
    End Sub
#End Region

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ImportResources()
    End Sub

    Private Sub btnSubItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubItems.Click
        'Load Substitute Form
        DefineSubItems()
    End Sub

    Private Sub mnuImportFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportFormat.Click
        'Print the Import Format Report
        Dim ImportForm As New rptImportFormat
        ' The data for this report comes from ImportFormatData in PrintReport and does not depend
        ' on the category or the checkboxes.
        ImportForm.FormatType = ImportFormatType.Resources
        PrintReport(ImportForm, "Import Format")
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyResource()
    End Sub

    Private Sub btnWizard_Click(sender As Object, e As EventArgs) Handles btnWizard.Click
        ResourceConfigurationWizard()
    End Sub

#Region " Overloaded Methods "

    Protected Overrides Sub SetObjects()
        'Set up the Standard TELLERA Objects
        MyBase.SetObjects()
        TELLERAObject = New Resource
        Project = BrowseProject.Content

        'Load the Category ot initialize a few parameters.
        Dim theCategory As New Category
        ' The category is loaded once with TELLERAParentID, so that ID must be set before
        ' SetObjects runs. Nothing else in this class reloads the cached fields, so later changes
        ' to the category do not reach this form.
        theCategory.Load(TELLERAParentID)
        strCategoryDescription = theCategory.Description
        strResourceCategoryTypeCode = theCategory.ResourceCategoryTypeCode
        blnMaintainInventory = theCategory.MaintainInventory
        blnUseProductionAreas = theCategory.UseProductionAreas

        'Set the Chapter Title.
        ListType = "Resources (" & theCategory.Description & ")"
        ' The Services button and the service types report are both tied to type codes CAT and
        ' RSO. For example, a category of type RES disables both.
        btnServices.Enabled = (theCategory.ResourceCategoryTypeCode = "CAT" Or theCategory.ResourceCategoryTypeCode = "RSO")
        mnuServiceTypes.Enabled = (theCategory.ResourceCategoryTypeCode = "CAT" Or theCategory.ResourceCategoryTypeCode = "RSO")
        btnProductionItems.Enabled = blnUseProductionAreas
        ' Substitute items allow one more type than services: CAT, RSO or RES.
        btnSubItems.Enabled = (theCategory.ResourceCategoryTypeCode = "CAT" Or theCategory.ResourceCategoryTypeCode = "RSO" Or theCategory.ResourceCategoryTypeCode = "RES")
        ' Visibility of the substitutes button, the production items button and the production
        ' areas report depends only on the Substitutions license key, separate from Enabled. The
        ' production items button can therefore be visible but disabled when the category does not
        ' use production areas.
        btnSubItems.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Substitutions)
        btnProductionItems.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Substitutions)
        mnuProductionAreas.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Substitutions)
        ' The mailbox report appears only when all three conditions hold: type RES, a data access
        ' patch number at least the value shown, and a room sync limit above zero. AndAlso stops
        ' at the first condition that is false.
        mnuExchangeMailboxes.Visible = (theCategory.ResourceCategoryTypeCode = "RES" AndAlso DataAccessComponent.PatchNumber >= 201705192 AndAlso TELLERASettings.ExchangeRoomSyncLimit > 0)

        ' Hide the Cover Columns and Restrict for PE Users.
        If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.PremiumEdition) Then
            ' Grid columns at indexes 2 and 3 are added to the hidden set when the PremiumEdition
            ' key is absent.
            Me.dgvBrowse.HiddenColumns.Add(2)
            Me.dgvBrowse.HiddenColumns.Add(3)
        End If
        ' Follows whatever visibility btnImport has when this line runs.
        mnuImportFormat.Visible = btnImport.Visible
    End Sub

    Protected Overrides Sub FillList()
        'Fill the list with data
        Try
            MyBase.FillList()
            ' SetFilter runs after the base reload, so the current search text applies to the new
            ' view and the header count matches it.
            SetFilter()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function GetListData() As DataView
        'Gets filtered Resources based on the chkActive / chkInactive settings.
        Dim view As DataView = List.Resources(TELLERAParentID, False, False, chkActive.Checked, chkInactive.Checked)
        ' The view's own filter is saved before any search text is added, so SetFilter always has
        ' the unsearched base to build on.
        strFilter = view.RowFilter
        Return view
    End Function

    Private Sub SetFilter()
        ' The grid's DataSource is used as a DataView; setting RowFilter on it hides non-matching
        ' rows without fetching data again.
        Dim dv As DataView = dgvBrowse.DataSource
        If txtSearch.Text <> String.Empty Then
            ' The search is ANDed onto the base filter rather than replacing it, so the
            ' active/inactive selection still applies. Quotes are doubled and * is mapped to %, so
            ' O'Brien*Hall gives "(base) AND Description LIKE '%O''Brien%' AND ... LIKE '%Hall%'".
            dv.RowFilter = "(" & strFilter & ") AND " & LikeFilter("Description", txtSearch.Text)
        Else
            dv.RowFilter = strFilter
        End If
        ' The count reflects rows after filtering. For example, 12 matching rows give the header
        ' "Resource (12)".
        dgvBrowse.Columns(0).HeaderText = "Resource" & " (" & dgvBrowse.Rows.Count & ")"
        ' Column 0 is auto-sized only when no saved column layout exists, so saved widths are
        ' kept.
        If dgvBrowse.ColumnsSaved = False Then dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
        dgvBrowse.ClearSelection()
    End Sub

    ''' <summary>
    ''' Print shows the report menu just below the Print button; each menu item then calls
    ''' PrintReport with its own report.
    ''' </summary>
    Protected Overrides Sub Print()
        ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
    End Sub

    ''' <summary>
    ''' A fresh Resource is placed in TELLERAObject before the base call. The edit form opens only
    ''' when the base call returns True, and it uses that same object.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        Dim ResourceEdit As frmResourceEdit
        TELLERAObject = New Resource
        If MyBase.EditItem() Then
            ResourceEdit = New frmResourceEdit(TELLERAObject)
            OpenItem(ResourceEdit)
        End If
    End Function

    Protected Overrides Sub NewItem()
        Try
            ' The new item gets the cached category ID, type code and the two category flags. The
            ' edit form then starts with the category's settings without loading the category
            ' again.
            TELLERAObject = New Resource(TELLERAParentID, strResourceCategoryTypeCode)
            DirectCast(TELLERAObject, Resource).CategoryMaintainInventory = blnMaintainInventory
            DirectCast(TELLERAObject, Resource).CategoryUseProductionAreas = blnUseProductionAreas
            Dim ResourceEdit As New frmResourceEdit(TELLERAObject)
            OpenItem(ResourceEdit)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub DeleteItems()
        MyBase.DeleteItems()
    End Sub

    ''' <summary>
    ''' Print stays enabled even with an empty list, because reports such as the import format do
    ''' not need rows. Pricing needs at least one row in the grid when this runs.
    ''' </summary>
    Protected Overrides Sub EnableButtons()
        ' Determine the Display Status of the Edit/Delete and Print Dropdown Buttons
        MyBase.EnableButtons()
        Me.btnPrint.Enabled = True
        Me.btnPricing.Enabled = dgvBrowse.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Sets Report and then picks the matching data source. Category-based reports get
    ''' TELLERAParentID and the checkbox states, so they match the list's active/inactive choice but
    ''' ignore the search text.
    ''' </summary>
    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)
        ' Print the selected report
        Try
            Cursor = Cursors.WaitCursor
            Report = rpt
            Select Case strType
                Case "List"
                    ReportDataSource = ReportData.Resources(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
                Case "Pricing"
                    CType(rpt, rptResourcePricing).Category = strCategoryDescription
                    ReportDataSource = ReportData.ResourcePricing(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
                Case "Calculations"
                    CType(rpt, rptResourceCalculations).Category = strCategoryDescription
                    ReportDataSource = ReportData.ResourceCalculations(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
                Case "Groupings"
                    CType(rpt, rptCategoryGroups).Category = strCategoryDescription
                    ReportDataSource = ReportData.CategoryGroups(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
                Case "ServiceTypes"
                    CType(rpt, rptCategoryServeTypes).Category = strCategoryDescription
                    ReportDataSource = ReportData.CategoryServiceTypes(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
                Case "ProductionAreas"
                    CType(rpt, rptProductionAreas).Category = strCategoryDescription
                    ReportDataSource = ReportData.ProductionAreas(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
                Case "Import Format"
                    ReportDataSource = Functions.ImportFormatData(ImportFormatType.Resources)
                Case "Exchange Mailboxes"
                    CType(rpt, rptResourceExchangeMailboxes).Category = strCategoryDescription
                    ReportDataSource = ReportData.ResourceExchangeMailboxes(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
            End Select
            ' RunReport uses the Report and ReportDataSource values assigned above.
            RunReport()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Layout is skipped while btnPricing is still Nothing. Otherwise the added buttons line up
    ''' with btnNew's left edge.
    ''' </summary>
    Protected Overrides Sub AlignControls()
        'Overriding to move the specially added buttons.
        MyBase.AlignControls()
        Try
            If Not btnPricing Is Nothing Then
                btnPricing.Left = btnNew.Left
                btnGrouping.Left = btnNew.Left
                btnServices.Left = btnNew.Left
                btnProductionItems.Left = btnNew.Left
                btnImport.Left = btnNew.Left
                btnWizard.Left = btnNew.Left
                ' The wizard, copy and substitutes buttons stack 2 pixels apart below Print. For
                ' example, Print at top 200 with height 30 puts the wizard at 232. The other added
                ' buttons keep their designer Top.
                btnWizard.Top = btnPrint.Top + btnPrint.Height + 2
                btnCopy.Left = btnNew.Left
                btnCopy.Top = btnWizard.Top + btnWizard.Height + 2
                btnSubItems.Left = btnNew.Left
                btnSubItems.Top = btnCopy.Top + btnCopy.Height + 2
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Private Sub DefineProductionItems()
        ' Open the frmProdutionItemBrowse form
        Dim frmProductionItems As frmProdutionItemBrowse
        Try
            Cursor = Cursors.WaitCursor
            frmProductionItems = New frmProdutionItemBrowse
            ' The production items browser is scoped to this category.
            frmProductionItems.TELLERAParentID = Me.TELLERAParentID
            frmProductionItems.ReportName = "rptProductionItems"
            frmProductionItems.MdiParent = Me.MdiParent
            frmProductionItems.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub DefineSubItems()
        ' Open the frmResourceGroupBrowse form
        Dim frmSubItems As frmResourceGroupBrowse
        Try
            Cursor = Cursors.WaitCursor
            ' With no row selected the method leaves before creating the form, and the Finally
            ' block still restores the cursor.
            If Not ItemSelected() Then Exit Sub
            frmSubItems = New frmResourceGroupBrowse
            ' The parent here is the selected resource's ID, not the category, so the substitute
            ' groups shown belong to that one resource.
            frmSubItems.TELLERAParentID = dgvBrowse.RowSelected.Cells("ID").Value
            frmSubItems.ReportName = "rptResourceGroups"
            frmSubItems.MdiParent = Me.MdiParent
            frmSubItems.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CopyResource()
        'Copy the selected resource into a new item.
        Dim sourceResource As Resource
        Try
            If Not ItemSelected() Then Exit Sub
            sourceResource = New Resource
            ' The source resource is loaded from the ID of the selected row.
            sourceResource.Load(dgvBrowse.RowSelected.Cells("ID").Value)
            ' The copy takes the source resource's own category and type code, not this form's
            ' cached values. Its description gets a prefix, so "Projector" becomes "Copy of
            ' Projector".
            TELLERAObject = New Resource(sourceResource.CategoryID, sourceResource.ResourceCategoryTypeCode)
            DirectCast(TELLERAObject, Resource).Description = "Copy of " & sourceResource.Description
            DirectCast(TELLERAObject, Resource).MaintainInventory = sourceResource.MaintainInventory
            DirectCast(TELLERAObject, Resource).QuantityAvailable = sourceResource.QuantityAvailable
            DirectCast(TELLERAObject, Resource).AllowOverbook = sourceResource.AllowOverbook
            DirectCast(TELLERAObject, Resource).Package = sourceResource.Package
            DirectCast(TELLERAObject, Resource).MaintainInventory = sourceResource.MaintainInventory
            DirectCast(TELLERAObject, Resource).OverrideDescription = sourceResource.OverrideDescription
            DirectCast(TELLERAObject, Resource).AccountID = sourceResource.AccountID
            DirectCast(TELLERAObject, Resource).Notes = sourceResource.Notes
            DirectCast(TELLERAObject, Resource).GroupingID = sourceResource.GroupingID
            DirectCast(TELLERAObject, Resource).AvailableOnWeb = sourceResource.AvailableOnWeb
            DirectCast(TELLERAObject, Resource).ExpressCheckout = sourceResource.ExpressCheckout
            DirectCast(TELLERAObject, Resource).Alert = sourceResource.Alert
            DirectCast(TELLERAObject, Resource).ResourceAlertDisplayOnWeb = sourceResource.ResourceAlertDisplayOnWeb
            DirectCast(TELLERAObject, Resource).WebSequence = sourceResource.WebSequence
            DirectCast(TELLERAObject, Resource).ProductionItem = sourceResource.ProductionItem
            DirectCast(TELLERAObject, Resource).Serves = sourceResource.Serves
            DirectCast(TELLERAObject, Resource).MinQuantity = sourceResource.MinQuantity
            DirectCast(TELLERAObject, Resource).ExternalReference = sourceResource.ExternalReference
            DirectCast(TELLERAObject, Resource).Internal = sourceResource.Internal
            DirectCast(TELLERAObject, Resource).WebHideSpecialInstructions = sourceResource.WebHideSpecialInstructions
            ' Calculations, pricing, images, production items, excluded rooms and package items
            ' are assigned straight from the source object.
            DirectCast(TELLERAObject, Resource).Calculations = sourceResource.Calculations
            DirectCast(TELLERAObject, Resource).Pricing = sourceResource.Pricing
            DirectCast(TELLERAObject, Resource).Images = sourceResource.Images
            DirectCast(TELLERAObject, Resource).ProductionItems = sourceResource.ProductionItems
            DirectCast(TELLERAObject, Resource).ExcludedRooms = sourceResource.ExcludedRooms
            DirectCast(TELLERAObject, Resource).PackageItems = sourceResource.PackageItems
            ' The OriginalValue column of every excluded-room row is set to 0 before editing, so
            ' no row keeps the value it had on the source.
            For Each rowView As DataRowView In DirectCast(TELLERAObject, Resource).ExcludedRooms
                rowView("OriginalValue") = 0
            Next
            ' Records which resource the new item was copied from, then opens the editor on the
            ' unsaved copy.
            DirectCast(TELLERAObject, Resource).CopyResourceID = sourceResource.ID
            OpenItem(New frmResourceEdit(TELLERAObject))
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ImportResources()
        'Opens the Import Resources Wizard
        Dim frm As frmResourceImport
        Try
            frm = New frmResourceImport()
            frm.CategoryID = TELLERAParentID
            ' The import dialog is modal over the MDI parent and gets the category ID. The list
            ' reloads only when the dialog returns OK, and the dialog is disposed on a normal
            ' return.
            If frm.ShowDialog(MdiParent) = DialogResult.OK Then
                FillList()
            End If
            frm.Dispose()
            frm = Nothing
        Catch ex As Exception
            Functions.ErrorHandler(ex, False)
        End Try
    End Sub

    Private Sub ResourceConfigurationWizard()
        'Opens the Resource Configuration Wizard
        Dim newWizard As frmResourceConfigurationWizard
        Try
            ' The wizard receives the category ID and the cached description. As with import, the
            ' list reloads only on OK.
            newWizard = New frmResourceConfigurationWizard(TELLERAParentID, strCategoryDescription)
            If newWizard.ShowDialog(MdiParent) = DialogResult.OK Then
                FillList()
            End If
            newWizard.Dispose()
            newWizard = Nothing
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
