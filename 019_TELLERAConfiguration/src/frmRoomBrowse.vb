' Browses rooms in a grid that is filtered by a building, area or view picker, a classification, a
' room type, active and inactive checkboxes and a free-text search. From here the user can edit,
' add, copy, price, print and bulk-import rooms. GetListData fetches the DataView and saves its
' RowFilter in strFilter. SetFilter runs at the end of FillList and on every search keystroke: it
' builds a new view over the same table, layering the search on that saved filter, so GetListData
' must have run first. Edit, new and copy all go through OpenItem, which shows frmRoomEdit
' modally, then refreshes the list and reselects the row on OK. Reports are picked by a string key
' in PrintReport and use the same filter values as the grid.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.IconConstants
Imports TELLERA.Common.ReportData

Public Class frmRoomBrowse

    ''' <summary>
    ''' Row filter of the last view returned by GetListData. SetFilter reapplies it, either alone or
    ''' ANDed with the search, so the search can only narrow what the combos and checkboxes
    ''' selected.
    ''' </summary>
    Private strFilter As String
    ''' <summary>
    ''' Handed to each frmRoomEdit before it opens and read back only after OK, so a value chosen in
    ''' one edit dialog carries into the next one. It stays 0 until an edit is confirmed.
    ''' </summary>
    Private intFeatureResourceID As Integer

#Region " Properties "

    ''' <summary>
    ''' When True, the caption gets " (Recovery)" on first activation, and OpenItem passes the same
    ''' flag to every edit dialog.
    ''' </summary>
    Property Recovery As Boolean

#End Region

#Region " Windows Form Designer generated code "

    'This call is required by the Windows Form Designer.
    Sub New()
        MyBase.New()
        InitializeComponent()
        ' Administrators get the unrestricted building, area and view lists. Other users get lists
        ' built with their user ID and extra flags. The building list is fetched twice, once for
        ' DataSource and once for Buildings.
        If Variables.TELLERAUser.Type = UserType.Administrator Then
            cboBuilding.DataSource = TELLERA.Common.List.Buildings(True, False, True)
            cboBuilding.Buildings = TELLERA.Common.List.Buildings(True, False, True)
            cboBuilding.Areas = TELLERA.Common.List.Areas(Variables.TELLERAUser.ID, True)
            cboBuilding.Views = TELLERA.Common.List.Views(False, Variables.TELLERAUser.ID, False)
        Else
            cboBuilding.DataSource = TELLERA.Common.List.Buildings(True, False, True, Variables.TELLERAUser.ID, False, True)
            cboBuilding.Buildings = TELLERA.Common.List.Buildings(True, False, True, Variables.TELLERAUser.ID, False, True)
            cboBuilding.Areas = TELLERA.Common.List.Areas(Variables.TELLERAUser.ID, False, False, False, False, True)
            cboBuilding.Views = TELLERA.Common.List.Views(False, Variables.TELLERAUser.ID, False, False, True)
        End If
        ' The picker starts with no selection. EnableButtons later turns New and Pricing on only
        ' once a positive ID or -1 is chosen.
        cboBuilding.SelectNothing()
        cboClassification.DataSource = TELLERA.Common.LocalList.RoomClassifications(True)
        cboRoomType.DataSource = TELLERA.Common.List.RoomTypes(True, True)
        btnNew.Enabled = False
    End Sub

#End Region

#Region " Form Events "

    Private Sub frmRoomBrowse_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' A Static local keeps its value between activations, so the suffix is appended only the
        ' first time the form is activated, not each time it regains focus.
        Static blnActivated As Boolean

        Try

            If Not blnActivated Then

                blnActivated = True

                If Recovery = True Then

                    Me.Text += " (Recovery)"

                End If

            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region " Private Methods "

#Region " General "

#End Region

#Region " Protected Methods "

    Private Sub btnPricing_Click(sender As Object, e As EventArgs) Handles btnPricing.Click

        Dim frm As TELLERA.Configuration.frmEditPricing

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Pricing needs a picker value. Nothing means no selection, and the check runs before
            ' any pricing form is created.
            If (cboBuilding.SelectedValue Is Nothing) Then

                MessageBox.Show(String.Concat(Variables.TELLERASettings.BuildingTitleSingular, " is required."), "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

            frm = New frmEditPricing(frmEditPricing.PricingType.Room, CInt(cboBuilding.SelectedValue))
            ' The ID alone is ambiguous because the picker can hold a building, an area or a view
            ' (see FillList), so the mode travels with it.
            frm.BuildingViewType = cboBuilding.BuildingViewType
            frm.MdiParent = MdiParent
            frm.Show()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Despite its name, this handler listens only to the classification and room-type combos.
    ''' Picker changes arrive through cboBuilding_Updated, and both paths refetch through FillList.
    ''' </summary>
    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClassification.SelectedValueValidated, cboClassification.SelectionChangeCommitted, cboRoomType.SelectedValueValidated, cboRoomType.SelectionChangeCommitted
        FillList()
    End Sub

    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        FillList()
    End Sub

    ''' <summary>
    ''' Each report menu item passes a new report object and a string key to PrintReport. The key
    ''' must match a Case label there exactly, because it selects the data query.
    ''' </summary>
    Private Sub mnuList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuList.Click
        Dim rpt As New rptRooms
        PrintReport(rpt, "List")
    End Sub

    Private Sub mnuPricing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPricing.Click
        Dim rpt As New rptRoomPricing
        PrintReport(rpt, "Pricing")
    End Sub

    Private Sub mnuCalculations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCalculations.Click
        Dim rpt As New rptRoomCalculations
        PrintReport(rpt, "Calculations")
    End Sub

    Private Sub mnuSetups_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSetups.Click
        Dim rpt As New rptRoomSetups
        PrintReport(rpt, "Setups")
    End Sub

    Private Sub mnuFeatures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFeatures.Click
        Dim rpt As New rptRoomFeatures
        PrintReport(rpt, "Features")
    End Sub

    Private Sub mnuExchangeMailboxes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExchangeMailboxes.Click
        Dim rpt As New rptRoomExchangeMailboxes
        PrintReport(rpt, "Exchange Mailboxes")
    End Sub

    Private Sub mnuImportFormat_Click(sender As Object, e As EventArgs) Handles mnuImportFormat.Click

        Dim rpt As New TELLERA.Common.BaseObjects.rptImportFormat

        ' FormatType is set on the report here, while PrintReport separately passes
        ' ImportFormatType.Rooms to the data function, so both must name the same type.
        rpt.FormatType = ImportFormatType.Rooms
        PrintReport(rpt, "Import Format")

    End Sub

    Private Sub btnConfigurationWizard_Click(sender As Object, e As EventArgs) Handles btnConfigurationWizard.Click

        Dim frm As frmRoomConfigurationWizard

        Try

            frm = New frmRoomConfigurationWizard

            frm.MdiParent = Me.MdiParent
            frm.Show()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click

        Call ImportRooms()

    End Sub

    Private Sub mnuExcludedResources_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExcludedResources.Click
        Dim rpt As New rptRoomExcludedResources
        PrintReport(rpt, "Excluded Resources")
    End Sub

    ''' <summary>
    ''' The search filters the already-fetched table in memory through SetFilter. Only the combos
    ''' and checkboxes trigger a new query.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        SetFilter()
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Call CopyRoom()
    End Sub

    Private Sub mnuAcademicRoomInventory_Click(sender As Object, e As EventArgs) Handles mnuAcademicRoomInventory.Click

        Call PrintAcademicRoomInventory()

    End Sub

    Private Sub dgvBrowse_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvBrowse.CellFormatting

    End Sub

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        ' A blank Room(0) acts as the working object until an item is edited, created or copied.
        TELLERAObject = New Room(0)
        Project = BrowseProject.Administration
        ListType = Variables.TELLERASettings.RoomTitlePlural

        ' The default filter is the Classroom classification and room type -1, the "All Room
        ' Types" entry that GetListData also falls back to.
        cboClassification.SelectedValue = RoomClassification.Classroom
        cboRoomType.SelectedValue = -1

        opnImport.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        ' With the academic-inventory license key, the grid shows 9 columns and the inventory
        ' report menu appears. Without it, that menu stays hidden.
        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AcademicInventory) Then
            dgvBrowse.ColumnsVisible = 9
            mnuAcademicRoomInventory.Visible = True
        Else
            mnuAcademicRoomInventory.Visible = False
        End If

        ' The import-format report is offered only when the Import button itself is visible.
        mnuImportFormat.Visible = btnImport.Visible
        ' The mailbox report needs both a database patch number at or above that threshold and a
        ' positive sync limit. Either condition alone keeps it hidden.
        mnuExchangeMailboxes.Visible = (DataAccessComponent.PatchNumber >= 201705192 AndAlso Variables.TELLERASettings.ExchangeRoomSyncLimit > 0)

    End Sub

    Protected Overrides Sub EnableButtons()

        MyBase.EnableButtons()

        ' New and Pricing are enabled for a positive ID or for -1. For example, -1 enables them,
        ' while 0 (nothing chosen) or -2 disables them.
        btnNew.Enabled = (cboBuilding.SelectedValue > 0 OrElse cboBuilding.SelectedValue = -1)
        btnPricing.Enabled = btnNew.Enabled

    End Sub

    Protected Overrides Sub SetLabels()

        MyBase.SetLabels()

        lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
        lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type:"
        mnuAcademicRoomInventory.Text = "Academic " & Variables.TELLERASettings.RoomTitleSingular & " Inventory"

    End Sub

    Protected Overrides Function GetListData() As DataView

        ' When the classification combo reports the EMSIDNothing value, it is reset to Classroom
        ' before querying, so the list is never fetched without a classification.
        If cboClassification.CheckValueSelected = Common.Constants.EMSIDNothing Then cboClassification.SelectedValue = RoomClassification.Classroom
        'Ensures "All Room Types" is the default selection in the combos. 
        'It can also appear after it has been selected, deselected, and cleared.
        If cboRoomType.CheckValueSelected = Common.Constants.EMSIDNothing Then cboRoomType.SelectedValue = -1
        ' Only the picker ID, the two active flags, classification, room type and user ID vary
        ' here. All other arguments are fixed.
        Dim dv As DataView = TELLERA.Common.List.Rooms(cboBuilding.SelectedValue, False, False, chkActive.Checked, chkInactive.Checked, cboClassification.SelectedValue, cboRoomType.SelectedValue, Variables.TELLERAUser.ID, True, False, False, False, 0, DateTime.MinValue, DateTime.MinValue)
        ' The view's filter is saved so that SetFilter can build fresh views over the same table
        ' without losing it.
        strFilter = dv.RowFilter
        Return dv

    End Function

    ''' <summary>
    ''' Builds a new DataView over the bound view's table instead of changing the bound view, and
    ''' copies its sort so the grid order survives. dgvBrowse.DataSource must already be a DataView.
    ''' </summary>
    Private Sub SetFilter()

        Dim view As New System.Data.DataView(CType(dgvBrowse.DataSource, DataView).Table)

        view.Sort = CType(dgvBrowse.DataSource, DataView).Sort

        If txtSearch.Text <> String.Empty Then
            ' The base filter is wrapped in brackets so an OR inside it cannot bind across the
            ' added AND. Single quotes are doubled for the DataView filter syntax, and * becomes %
            ' so users can type either wildcard. For example, base "A OR B" and search "O'Br*n"
            ' give "(A OR B) AND Description LIKE '%O''Br%' AND Description LIKE '%n%'".
            view.RowFilter = "(" & strFilter & ")" & " AND " & LikeFilter("Description", txtSearch.Text)
        Else
            ' With an empty search only the base filter applies. If that filter is empty too,
            ' every row of the table is shown.
            view.RowFilter = strFilter
        End If

        dgvBrowse.DataSource = view

        ' The header counts the rows left after filtering. For example, with a singular title of
        ' "Room" and 12 matches it reads "Room Code (12)", and it updates on each keystroke.
        CType(dgvBrowse.Columns("Room"), System.Windows.Forms.DataGridViewColumn).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code (" & dgvBrowse.Rows.Count & ")"

        ' Clears whatever selection the rebinding left, so edit and copy act only on a row the
        ' user picks afterwards.
        dgvBrowse.ClearSelection()

    End Sub

    Protected Overrides Sub Print()

        ' Print opens the report menu just below the Print button instead of printing directly.
        ' Each menu item then routes to PrintReport or PrintAcademicRoomInventory.
        ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))

    End Sub

    Protected Overrides Sub FillList()

        MyBase.FillList()

        ' The label follows the picker's mode (building title, "View:" or area title), replacing
        ' the building label that SetLabels set.
        Select Case cboBuilding.BuildingViewType

            Case BuildingViewType.Building
                lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
            Case BuildingViewType.View
                lblBuilding.Text = "View:"
            Case BuildingViewType.Area
                lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & ":"
        End Select

        ' Headers use the configurable titles and are found by column name, not position.
        ' SetFilter later rewrites the Room header with the filtered count.
        CType(dgvBrowse.Columns("Room"), System.Windows.Forms.DataGridViewColumn).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code (" & dgvBrowse.Rows.Count & ")"
        CType(dgvBrowse.Columns("Building"), System.Windows.Forms.DataGridViewColumn).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
        CType(dgvBrowse.Columns("Description"), System.Windows.Forms.DataGridViewColumn).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Name"
        CType(dgvBrowse.Columns("RoomGrouping"), System.Windows.Forms.DataGridViewColumn).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Type"

        ' Columns 0, 1, 2 and 5 are auto-sized by index only when no saved layout exists, so
        ' widths the user set are kept.
        If Not dgvBrowse.ColumnsSaved Then
            dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvBrowse.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvBrowse.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvBrowse.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If

        ' Runs last so that the current search text still applies after a refetch.
        SetFilter()

    End Sub

    Protected Overrides Function EditItem() As Boolean

        ' Resets the working object to a blank Room before the base method, which is given the ID
        ' column's index, decides whether an edit dialog opens on it.
        TELLERAObject = New Room(0)

        If MyBase.EditItem(dgvBrowse.Columns("ID").Index) = True Then OpenItem(New frmRoomEdit(CType(TELLERAObject, Room)))

    End Function

    Protected Overrides Sub DeleteItems()

        ' The ID column's index is looked up by name, so reordering the columns does not break
        ' deletion.
        MyBase.DeleteItems(dgvBrowse.Columns("ID").Index)

    End Sub

    Protected Overrides Sub NewItem()

        ' The new room takes the picker's current value, which EnableButtons limits to a positive
        ' ID or -1.
        TELLERAObject = New Room(cboBuilding.SelectedValue)
        OpenItem(New frmRoomEdit(CType(TELLERAObject, Room)))

    End Sub

    Protected Overrides Sub OpenItem(ByVal frm As TELLERA.Common.BaseObjects.EditForm)

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The casts require every caller to pass a frmRoomEdit. Edit, new and copy all do.
            CType(frm, frmRoomEdit).FeatureResourceID = intFeatureResourceID
            CType(frm, frmRoomEdit).Recovery = Recovery

            If frm.ShowDialog(MdiParent) = DialogResult.OK Then
                ' Read after the dialog closes, so it reflects the object the dialog worked on. It
                ' is then used to reselect that row once FillList has rebuilt the grid and
                ' SetFilter has cleared the selection.
                Dim intPrevRoomID As Integer = TELLERAObject.ID
                FillList()
                dgvBrowse.SelectItem(intPrevRoomID)
                ' Read back only on OK. A cancelled dialog leaves the previous value for the next
                ' one.
                intFeatureResourceID = CType(frm, frmRoomEdit).FeatureResourceID
            End If

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frm.Dispose()
            frm = Nothing

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Sets Report, fills ReportDataSource according to strType, then calls RunReport. Each
    ''' filtered query gets the grid's combo and checkbox values plus the search text with quotes
    ''' doubled and * turned into %. For example, St*'s becomes St%''s.
    ''' </summary>
    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)

        Try

            Report = rpt

            Select Case strType

                Case "List"
                    ReportDataSource = ReportData.Rooms(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
                    ' Only the List report also gets RoomComboComponents built from the same
                    ' arguments. The cast means its object must be an rptRooms.
                    CType(rpt, rptRooms).ComboComponents = TELLERA.Common.ReportData.RoomComboComponents(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
                Case "Pricing"
                    ReportDataSource = ReportData.RoomPricing(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
                Case "Calculations"
                    ReportDataSource = ReportData.RoomCalculations(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
                Case "Setups"
                    ReportDataSource = ReportData.RoomSetups(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
                Case "Features"
                    ReportDataSource = ReportData.RoomFeatures(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
                Case "Excluded Resources"
                    ReportDataSource = ReportData.RoomExcludedResources(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
                Case "Import Format"
                    ' Import Format ignores every filter and depends only on the import type.
                    ReportDataSource = Functions.ImportFormatData(ImportFormatType.Rooms)
                Case "Exchange Mailboxes"
                    ReportDataSource = ReportData.RoomExchangeMailboxes(cboBuilding.SelectedValue, cboRoomType.SelectedValue, cboClassification.SelectedValue, chkActive.Checked, chkInactive.Checked, txtSearch.Text.Replace("'", "''").Replace("*", "%"))
            End Select

            RunReport()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Reads a tab-delimited file of code and description lines for one specific building. It
    ''' validates every line, builds an XML list, asks for confirmation, and sends the list to the
    ''' database in a single call. Every validation failure throws before that call, so a bad file
    ''' imports nothing, and ErrorHandler shows the message.
    ''' </summary>
    Private Sub ImportRooms()

        Dim stream As System.IO.StreamReader = Nothing
        Dim strTextLine As String
        Dim intColumn As Integer
        Dim row As DataRow
        Dim RoomMaxLength As Integer
        Dim DescriptionMaxLength As Integer
        Dim dac As DataAccessComponent = Nothing

        Try

            ' A value of 0 means nothing is chosen. The -1 "all" entry, or any area or view mode,
            ' is rejected because each room belongs to one building.
            If (cboBuilding.SelectedValue = 0) Then

                cboBuilding.Focus()

                Throw New Exception(String.Concat(Variables.TELLERASettings.BuildingTitleSingular, " is required."), Variables.TELLERAException)

            ElseIf cboBuilding.SelectedValue = -1 OrElse cboBuilding.BuildingViewType <> BuildingViewType.Building Then

                cboBuilding.Focus()

                Throw New Exception(String.Concat("Please select a specific ", Variables.TELLERASettings.BuildingTitleSingular, "."), Variables.TELLERAException)

            End If

            ' Cancelling the file dialog exits before any data access object is created.
            If Not (opnImport.ShowDialog(MdiParent) = DialogResult.OK) Then Exit Sub

            dac = New DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim arrProcessedRooms As New List(Of String)
            Dim objErrors As New ErrorList

            ' The Add-mode schema of the edit procedure supplies the column sizes of Room and
            ' Description, so the length limits follow the database. If either column is missing,
            ' its limit stays 0 and every non-empty value fails the length check.
            prm.Add("@EditType", SqlDbType.Int).Value = EditType.Add
            prm.Add("@ID", SqlDbType.Int).Value = 0

            Dim dt As DataTable = dac.GetSchemaTable("tellera_CFG_Room_Edit", prm)

            For Each row In dt.Rows

                Select Case row("ColumnName").ToString

                    Case "Room"
                        RoomMaxLength = row("ColumnSize")
                    Case "Description"
                        DescriptionMaxLength = row("ColumnSize")

                End Select

            Next

            ' Mapping both columns as attributes makes GetXml write each row as an attribute-only
            ' element, for example <Rooms><Data Room="101" Description="Lab" /></Rooms>.
            Dim ds As New DataSet("Rooms")
            Dim dt_RoomsAdd As DataTable = ds.Tables.Add("Data")

            dt_RoomsAdd.Columns.Add("Room", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            dt_RoomsAdd.Columns.Add("Description", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

            stream = My.Computer.FileSystem.OpenTextFileReader(opnImport.FileName)
            strTextLine = stream.ReadLine

            While Not strTextLine Is Nothing

                row = dt_RoomsAdd.NewRow

                intColumn = 0

                ' Fields past the second are counted but ignored. A blank line gives one empty
                ' field and fails the empty-code check.
                For Each str As String In strTextLine.Split(CChar(vbTab))

                    ' Quotes are stripped from both ends, then doubled quotes collapse. For
                    ' example, "5 ""East"" Wing" becomes 5 "East" Wing.
                    str = str.Trim(CChar("""")).Replace("""""", """")

                    Select Case intColumn

                        Case 0

                            'Room Code
                            If str.Length = 0 Then Throw New Exception(String.Concat("One or more records has no ", Variables.TELLERASettings.RoomTitleSingular, " Code. Verify import file data."), Variables.TELLERAException)
                            If str.Length > RoomMaxLength Then Throw New Exception(String.Concat("One or more records has a ", Variables.TELLERASettings.RoomTitleSingular, " Code longer than ", RoomMaxLength, " characters. Verify import file data."), Variables.TELLERAException)

                            'Data Validation
                            TELLERA.Common.Globals.Functions.CheckForDuplicates("tblRoom", "Room", str, "ID", 0.ToString, objErrors, String.Concat("BuildingID = ", cboBuilding.SelectedValue.ToString))

                            ' CheckForDuplicates, scoped by BuildingID to the selected building,
                            ' records any clash in objErrors. Since objErrors is never cleared,
                            ' one existing code stops the whole import.
                            If objErrors.ErrorsExist Then
                                Throw New Exception(String.Concat("One or more records already exist in this ", Variables.TELLERASettings.BuildingTitleSingular, ". Verify import file data."), Variables.TELLERAException)
                            End If

                            ' This catches repeats within the file itself. List.Contains compares
                            ' case-sensitively, so A1 and a1 both pass.
                            If arrProcessedRooms.Contains(str) Then
                                Throw New Exception(String.Concat("One or more records contains duplicate ", Variables.TELLERASettings.RoomTitleSingular, " Codes. Verify import file data."), Variables.TELLERAException)
                            Else
                                arrProcessedRooms.Add(str)
                            End If

                            row("Room") = str

                        Case 1

                            'Description
                            If str.Length = 0 Then Throw New Exception(String.Concat("One or more records has no ", Variables.TELLERASettings.RoomTitleSingular, " Description. Verify import file data."), Variables.TELLERAException)
                            If str.Length > DescriptionMaxLength Then Throw New Exception(String.Concat("One or more records has a ", Variables.TELLERASettings.RoomTitleSingular, " Description longer than ", DescriptionMaxLength, " characters. Verify import file data."), Variables.TELLERAException)

                            row("Description") = str

                    End Select

                    intColumn += 1

                Next

                ' A line that has a code but no second field is skipped silently here, even though
                ' its code has already been recorded in arrProcessedRooms.
                If Functions.Nz(row("Room"), String.Empty) <> String.Empty AndAlso Functions.Nz(row("Description"), String.Empty) <> String.Empty Then dt_RoomsAdd.Rows.Add(row)

                strTextLine = stream.ReadLine

            End While

            ' The count excludes skipped lines. No is the default button, so pressing Enter
            ' cancels.
            If MessageBox.Show(String.Concat("You are about to import ", dt_RoomsAdd.Rows.Count, " ", Variables.TELLERASettings.RoomTitlePlural, ". Is it OK to continue?"), String.Concat("Import ", Variables.TELLERASettings.RoomTitlePlural), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' The collection used for the schema call is cleared and refilled for the import call.
            prm.Clear()
            prm.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
            prm.Add("@RoomList", SqlDbType.Xml).Value = ds.GetXml()
            prm.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

            dac.Execute("tellera_CFG_Room_ImportRooms", prm)

            MessageBox.Show("Import successful!", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Refreshes the grid so the imported rooms appear.
            FillList()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            ' Finally also runs on Exit Sub and on exceptions, so the reader and the data access
            ' object are released on every path.
            If Not (stream Is Nothing) Then
                stream.Close()
                stream.Dispose()
            End If

            If Not (dac Is Nothing) Then
                dac.Dispose()
            End If

        End Try

    End Sub

    Protected Overrides Sub AlignControls()

        MyBase.AlignControls()

        ' Skipped while btnPricing does not exist yet. Otherwise the pricing, wizard and import
        ' buttons line up with New's left edge.
        If Not btnPricing Is Nothing Then
            btnPricing.Left = btnNew.Left
            btnConfigurationWizard.Left = btnNew.Left
            btnImport.Left = btnNew.Left
        End If

    End Sub

    ''' <summary>
    ''' Loads the selected room in full and builds a new Room in the same building from its
    ''' settings. The new room's Description is prefixed "Copy of " and Copy is set True, but the
    ''' room code is not carried over. The result opens in the edit dialog through OpenItem.
    ''' </summary>
    Private Sub CopyRoom()

        Try

            Dim rm As Room

            ' With no row selected, nothing happens.
            If Not ItemSelected() Then Exit Sub

            rm = New Room(0)

            rm.Load(dgvBrowse.RowSelected.Cells("ID").Value)

            ' The new object is created with the source's building, so the copy lands in the same
            ' building whatever the picker shows.
            TELLERAObject = New Room(rm.BuildingID)

            CType(TELLERAObject, Room).Academic = rm.Academic
            CType(TELLERAObject, Room).Description = "Copy of " & rm.Description
            CType(TELLERAObject, Room).DefaultSetupTypeID = rm.DefaultSetupTypeID
            CType(TELLERAObject, Room).RoomType = rm.RoomType
            CType(TELLERAObject, Room).AccountID = rm.AccountID
            CType(TELLERAObject, Room).SetupHours = rm.SetupHours
            CType(TELLERAObject, Room).TeardownHours = rm.TeardownHours
            CType(TELLERAObject, Room).Notes = rm.Notes
            CType(TELLERAObject, Room).DisplayOnWeb = rm.DisplayOnWeb
            CType(TELLERAObject, Room).Phone = rm.Phone
            CType(TELLERAObject, Room).AllowWebRequest = rm.AllowWebRequest
            CType(TELLERAObject, Room).FloorID = rm.FloorID
            CType(TELLERAObject, Room).Classification = rm.Classification
            CType(TELLERAObject, Room).Quantity = rm.Quantity
            CType(TELLERAObject, Room).RoomSize = rm.RoomSize
            CType(TELLERAObject, Room).URL = rm.URL
            CType(TELLERAObject, Room).ExternalReference = rm.ExternalReference
            CType(TELLERAObject, Room).HVACZone = rm.HVACZone
            CType(TELLERAObject, Room).Sequence = rm.Sequence
            CType(TELLERAObject, Room).RoomCards = rm.RoomCards
            CType(TELLERAObject, Room).Academic = rm.Academic
            CType(TELLERAObject, Room).HideGroup = rm.HideGroup
            CType(TELLERAObject, Room).Alert = rm.Alert
            CType(TELLERAObject, Room).ConfirmationNotes = rm.ConfirmationNotes
            CType(TELLERAObject, Room).Calculations = rm.Calculations
            CType(TELLERAObject, Room).Components = rm.Components
            CType(TELLERAObject, Room).Features = rm.Features
            CType(TELLERAObject, Room).ExcludedResources = rm.ExcludedResources
            CType(TELLERAObject, Room).SetupTypes = rm.SetupTypes
            CType(TELLERAObject, Room).Pricing = rm.Pricing
            CType(TELLERAObject, Room).Attachments = rm.Attachments
            CType(TELLERAObject, Room).Images = rm.Images
            CType(TELLERAObject, Room).Users = rm.Users
            CType(TELLERAObject, Room).Drawings = rm.Drawings
            CType(TELLERAObject, Room).UDFs = rm.UDFs
            CType(TELLERAObject, Room).WebTemplates = rm.WebTemplates
            CType(TELLERAObject, Room).Copy = True
            CType(TELLERAObject, Room).PromptForBillingReference = rm.PromptForBillingReference
            CType(TELLERAObject, Room).RequiresCheckIn = rm.RequiresCheckIn
            CType(TELLERAObject, Room).CheckInMinutes = rm.CheckInMinutes

            OpenItem(New frmRoomEdit(CType(TELLERAObject, Room)))

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PrintAcademicRoomInventory()

        Dim dac As DataAccessComponent = Nothing

        Try

            Dim rpt As New rptAcademicRoomInventory

            dac = New DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim dv As DataView

            ' Queries by the picker's current value, which may be -1 for all buildings.
            prm.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue

            dv = dac.Retrieve("tellera_RPT_List_AcademicRoomInventory", "Description", prm)

            ' An empty result throws a message exception, so ErrorHandler reports it and no report
            ' is run.
            If dv.Count = 0 Then Throw New Exception("No data to print.", Variables.TELLERAException)
            rpt.DataSource = dv

            ' A value of -1 gives "All " plus the plural title. Otherwise the mode label from
            ' FillList is joined to the picker text, for example "View: North Campus".
            If cboBuilding.SelectedValue = -1 Then
                rpt.Building = "All " & Variables.TELLERASettings.BuildingTitlePlural
            Else
                rpt.Building = lblBuilding.Text & " " & cboBuilding.Text
            End If

            ' The data access object is released before the report runs. Finally then disposes it
            ' only on the error path, where it is still set.
            dac.Dispose()
            dac = Nothing
            prm = Nothing

            Report = rpt

            RunReport()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            If Not (dac Is Nothing) Then
                dac.Dispose()
            End If

        End Try

    End Sub

#End Region


End Class
