' Runs the room-selection step of a wizard. On load it labels controls with the configured terms,
' binds the building, classification and room-type lists, and loads the room grid. Any change to
' building, date, classification or type reloads the grid through FillList, which saves the
' query's own row filter in strFilter. SetFilter then adds the search text on top of that saved
' filter, clears the selection and refreshes the Next button. The add/remove radio buttons decide
' whether rooms are queried with the chosen date, and each "keep existing" radio button passes its
' paired picker to SetPicker.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common

Partial Public Class frmRoomAdministrationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Event Handlers "

    Private Sub frmRoomAdministrationWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both the building combo's Updated event and the date's DateValidated, so changing
    ''' either one queries the rooms again.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated, calDate.DateValidated
        FillList()
    End Sub

    ''' <summary>
    ''' Both a committed selection and a validated value on the classification or room type combo
    ''' lead to a full reload rather than a local refilter.
    ''' </summary>
    Private Sub cboClassification_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClassification.SelectionChangeCommitted, cboRoomType.SelectedValueValidated, cboRoomType.SelectionChangeCommitted, cboClassification.SelectedValueValidated
        FillList()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        SetFilter()
    End Sub

    ''' <summary>
    ''' Whether Next is enabled depends on the grid selection, so it is checked again whenever the
    ''' selection moves.
    ''' </summary>
    Private Sub dgvRooms_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvRooms.SelectionChanged
        EnableNext()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        dgvRooms.SelectAll()
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        dgvRooms.ClearSelection()
    End Sub

#Region " Radio Button Checked Changed "

    ''' <summary>
    ''' Each "keep existing" handler below follows the same pattern and passes its own picker
    ''' together with the radio button that controls it.
    ''' </summary>
    Private Sub rdoUserTemplatesKeepExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUserTemplatesKeepExisting.CheckedChanged
        SetPicker(Me.pikUserTemplates, Me.rdoUserTemplatesKeepExisting)
    End Sub

    Private Sub rdoGroupNotificationRulesKeepExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoGroupNotificationRulesKeepExisting.CheckedChanged
        SetPicker(Me.pikGroupNotificationRules, Me.rdoGroupNotificationRulesKeepExisting)
    End Sub

    Private Sub rdoKioskProfilesKeepExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoKioskProfilesKeepExisting.CheckedChanged
        SetPicker(Me.pikKioskProfiles, Me.rdoKioskProfilesKeepExisting)
    End Sub

    Private Sub rdoNotificationRulesKeepExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoNotificationRulesKeepExisting.CheckedChanged
        SetPicker(Me.pikNotificationRules, Me.rdoNotificationRulesKeepExisting)
    End Sub

    Private Sub rdoUsersKeepExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUsersKeepExisting.CheckedChanged
        SetPicker(Me.pikUsers, Me.rdoUsersKeepExisting)
    End Sub

    Private Sub rdoWebTemplateKeepExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoWebTemplateKeepExisting.CheckedChanged
        SetPicker(Me.pikWebTemplates, Me.rdoWebTemplateKeepExisting)
    End Sub

    Private Sub rdoViewsKeepExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoViewsKeepExisting.CheckedChanged
        SetPicker(Me.pikViews, Me.rdoViewsKeepExisting)
    End Sub

    Private Sub rdoNoShowNotificationRulesKeepExisting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNoShowNotificationRulesKeepExisting.CheckedChanged
        SetPicker(Me.pikNoShowNotificationRules, Me.rdoNoShowNotificationRulesKeepExisting)
    End Sub

    Private Sub rdoNoShowNotificationRulesBookingsKeepExisting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNoShowNotificationRulesBookingsKeepExisting.CheckedChanged
        SetPicker(Me.pikNoShowNotificationRulesBookings, Me.rdoNoShowNotificationRulesBookingsKeepExisting)
    End Sub

    Private Sub rdoDomainsKeepExisting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDomainsKeepExisting.CheckedChanged
        SetPicker(Me.pikDomains, Me.rdoDomainsKeepExisting)
    End Sub

    Private Sub rdoAcademicUnitsKeepExisting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAcademicUnitsKeepExisting.CheckedChanged
        SetPicker(Me.pikAcademicUnits, Me.rdoAcademicUnitsKeepExisting)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. FillForm attaches it to both rdoRemove and rdoAdd after
    ''' the first FillList, so radio changes made before that point do not trigger a reload.
    ''' </summary>
    Private Sub rdoRemove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.rdoRemove.Checked Then
                ' Remove mode queries rooms without a date, so the date picker is disabled there;
                ' the list is reloaded in both branches.
                Me.calDate.Enabled = False
            Else
                Me.calDate.Enabled = True
            End If

            FillList()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region " Public "

#Region " Private "

    Private Sub FillForm()
        Try
            ' Captions are built from configured singular and plural terms, so the labels follow
            ' the site's own wording.
            Me.Text = Variables.TELLERASettings.RoomTitleSingular & " Administration Wizard"
            lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type:"
            Me.gbGroupNotificationRules.Text = Variables.TELLERASettings.GroupTitleSingular & " Notification Rules"
            Me.gbDomains.Text = Variables.TELLERASettings.DomainTitlePlural
            Me.gbAcademicUnits.Text = Variables.TELLERASettings.AcademicUnitTitlePlural
            Me.gbNoShowNotificationRules.Text = "No Show Notification Rules (" & Variables.TELLERASettings.BuildingTitlePlural & ")"

            Me.calDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            Me.calDate.DateSelected = Common.Functions.GetTodayOffSet

            '****************************************************************************
            'Buildings
            Dim dvAllowedBuildings As DataView = Common.List.Buildings(True, False, Variables.TELLERAUser.ID)
            ' A second view is built over the same table with the same filter and sort. The combo
            ' gets its own view, while dvAllowedBuildings goes separately to Buildings, so sorting
            ' or filtering one does not change the other.
            Dim dv As New DataView(dvAllowedBuildings.Table)
            dv.RowFilter = dvAllowedBuildings.RowFilter
            dv.Sort = dvAllowedBuildings.Sort
            cboBuilding.DataSource = dv
            cboBuilding.BuildingViewType = Constants.BuildingViewType.BuildingList
            cboBuilding.Areas = Common.List.Areas(Variables.TELLERAUser.ID, True)
            cboBuilding.Buildings = dvAllowedBuildings
            cboBuilding.Views = Common.List.Views(False, Variables.TELLERAUser.ID)
            cboBuilding.SelectNothing()

            '****************************************************************************
            'Room Classification
            cboClassification.DataSource = Common.LocalList.RoomClassifications(True)

            '****************************************************************************
            'Room Types
            cboRoomType.DataSource = TELLERA.Common.List.RoomTypes(True, True)

            ' The first grid load happens only after all three combo sources are bound, because
            ' FillList reads their selected values.
            FillList()

            ' Both radio buttons share one handler, which reads rdoRemove.Checked whichever button
            ' raised the event.
            AddHandler rdoRemove.CheckedChanged, AddressOf rdoRemove_CheckedChanged
            AddHandler rdoAdd.CheckedChanged, AddressOf rdoRemove_CheckedChanged
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillList()
        Try
            SetBuildingLabel()

            ' When nothing is chosen, classification defaults to All and room type to -1, so the
            ' CType conversions in the query calls below have a value to convert.
            If cboClassification.CheckValueSelected = Constants.EMSIDNothing Then cboClassification.SelectedValue = RoomClassification.All
            If cboRoomType.CheckValueSelected = Constants.EMSIDNothing Then cboRoomType.SelectedValue = -1

            Dim dv As DataView

            ' The two calls are identical except for the trailing date argument: remove mode
            ' leaves out calDate.DateSelected.
            If rdoRemove.Checked Then
                dv = List.Rooms(CInt(cboBuilding.SelectedValue), False, False, True, False, CType(cboClassification.SelectedValue, RoomClassification), CType(cboRoomType.SelectedValue, Integer), Variables.TELLERAUser.ID, True, False, False, False, 0, Date.MinValue, Date.MinValue)
            Else
                dv = List.Rooms(CInt(cboBuilding.SelectedValue), False, False, True, False, CType(cboClassification.SelectedValue, RoomClassification), CType(cboRoomType.SelectedValue, Integer), Variables.TELLERAUser.ID, True, False, False, False, 0, Date.MinValue, Date.MinValue, calDate.DateSelected)
            End If

            ' The query's own row filter is saved so that search text can be ANDed onto it later.
            ' Without it, clearing the search would show rows the query had excluded.
            strFilter = dv.RowFilter
            Me.dgvRooms.DataSource = dv
            ' Headers are renamed after binding, once the named columns exist on the grid.
            Me.dgvRooms.Columns("Building").HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            Me.dgvRooms.Columns("Description").HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Name"
            Me.dgvRooms.Columns("RoomGrouping").HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Type"
            ' Columns 0, 1, 2 and 5 are resized by position, so this depends on the column order
            ' the room query returns.
            dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvRooms.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvRooms.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
            ' The current search text is applied again to the freshly loaded view, so a typed
            ' search survives a reload.
            SetFilter()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetFilter()
        ' Relies on the grid source being the DataView that FillList assigned.
        Dim dv As DataView = DirectCast(dgvRooms.DataSource, DataView)

        If txtSearch.Text <> String.Empty Then
            ' Single quotes are doubled to keep the DataView string literal intact, and a typed *
            ' or % splits the text. For example, O'Brien gives
            ' Description LIKE '%O''Brien%'.
            dv.RowFilter = "(" & Me.strFilter & ")" & " AND " & LikeFilter("Description", txtSearch.Text)
        Else
            dv.RowFilter = strFilter
        End If

        ' The count in the header reflects the rows left after filtering, for example "Room Code
        ' (12)".
        Me.dgvRooms.Columns("Room").HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code (" & dgvRooms.Rows.Count & ")"

        ' The selection is cleared after every refilter, so Next stays disabled until the user
        ' picks rooms again while the room panel is shown.
        dgvRooms.ClearSelection()
        EnableNext()
    End Sub

    Private Sub SetBuildingLabel()
        Try
            ' There is no Case Else, so any other view type leaves the label text unchanged.
            Select Case cboBuilding.BuildingViewType
                Case Constants.BuildingViewType.AreaList
                    lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & ":"
                Case Constants.BuildingViewType.BuildingList
                    lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
                Case Constants.BuildingViewType.ViewList
                    lblBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EnableNext()
        Try
            Dim enabled As Boolean = True
            ' Next is blocked only when the room panel is visible and no row is selected; on other
            ' pages this method always enables it.
            If pnlRooms.Visible AndAlso dgvRooms.SelectedRows.Count = 0 Then enabled = False

            btnNext.Enabled = enabled
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
