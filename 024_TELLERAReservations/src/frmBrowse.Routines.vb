' Backs a browse form that lets a user choose what to browse, set filters, and then act on rows in
' a DevExpress results grid. The constructor stores the requested browse type, and FillForm later
' reads it to pick the initial filter mode and the preselected entry in mcbBrowse. FillForm also
' builds the lookup lists, applies user preferences, and replaces objFilter with a new
' BrowseFilter for the current mode. BrowseModes and BrowseTypes supply the Description/ID lookups
' behind the mode and type choices. Menu events hand off to routines that open edit forms, create
' Outlook appointments, email reservations, export, or manage favorite fields for the focused or
' selected grid rows.
#Region " Libraries "

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Outlook 
Imports System.Data.SqlClient
Imports TELLERA.Common.Data
Imports TELLERA.Common.LocalData
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports TELLERA.QueryRequestDtos
Imports System.Collections.Generic
Imports System.Drawing

#End Region

Partial Public Class frmBrowse
    Inherits GenericForm
    Private blnPrevious As Boolean
    ''' <summary>
    ''' Set in FillForm: the user's saved filter mode when no browse type was requested, otherwise
    ''' QuickMode. It also decides which date box gets focus when the form opens.
    ''' </summary>
    Protected intCurrentFilterMode As BrowseFilterMode

#Region " Constructors "

    ''' <summary>
    ''' Only stores the arguments. FillForm later uses intBrowseType to choose the initial filter
    ''' mode and browse selection, and assigns a new BrowseFilter to objFilter.
    ''' </summary>
    Public Sub New(ByVal objDataExtractionFilter As BrowseFilter, ByVal intType As BrowseType)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Try
            objFilter = objDataExtractionFilter
            intBrowseType = intType
        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub

#End Region

#Region " Events "

    Private Sub mnuShowServiceOrderItems_Click(sender As Object, e As EventArgs) Handles mnuShowServiceOrderItems.Click
        ' The Checked state is flipped here in code. The grid is re-queried at once only while the
        ' results tab is showing; otherwise only the check mark changes.
        Try
            mnuShowServiceOrderItems.Checked = Not mnuShowServiceOrderItems.Checked
            If tabBrowse.SelectedTab Is tabResults Then
                RefreshData()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuSendInvitation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSendInvitation.Click
        ' True asks AddAppointment to create a meeting request instead of a plain appointment.
        AddAppointment(True)
    End Sub

    Private Sub txtFieldSearch_TextChanged(sender As Object, e As EventArgs) Handles txtFieldSearch.TextChanged
        ' Rebuilds the field list on every keystroke in the search box.
        SetFieldList(True)
    End Sub

    Private Sub frmBrowse_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        AlignControls()
    End Sub

    Private Sub mnuSOMarkAsReviewed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSOMarkAsReviewed.Click, MarkAsReviewedToolStripMenuItem.Click
        ' The toolbar item and the context-menu item share this handler; True marks the selected
        ' service orders as reviewed.
        MarkSOAsReviewed(True)
    End Sub

    Private Sub mnuSOMarkAsUnreviewed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSOMarkAsUnreviewed.Click, MarkAsUnreviewedToolStripMenuItem.Click
        ' Shares the same routine as marking reviewed; False clears the reviewed state.
        MarkSOAsReviewed(False)
    End Sub

    Private Sub mnuChangeState_Click(sender As Object, e As EventArgs) Handles ChangeStateToolStripMenuItem.Click, mnuChangeState.Click
        ChangeCategoryState()
    End Sub

    Private Sub FilterEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FilterEditToolStripMenuItem.Click
        EditFilter()
    End Sub

    Private Sub mnuChangeCalendarDayCountColor_Click(sender As Object, e As EventArgs) Handles mnuChangeCalendarDayCountColor.Click
        ChangeCalendarDayCountColor()
    End Sub

#End Region

#Region " Routines "

    ''' <summary>
    ''' Overridable so a derived browse can act on a different grid; the base form always uses
    ''' gvData.
    ''' </summary>
    Protected Overridable Sub SendEmails()
        EmailReservations(gvData)
    End Sub

    Protected Overridable Sub AddAppointment(blnMeeting As Boolean)
        ' Passes the main grid and its focused row, so the appointment comes from the focused row
        ' rather than from the selection.
        AddAppointment(gvData, gvData.GetFocusedDataRow, blnMeeting)
    End Sub

    ''' <summary>
    ''' Needs a focused row whose "Booking ID" column identifies a booking. Nothing happens when
    ''' several rows are selected or the first selected handle is a group row. The booking's event
    ''' name, room, and start and end times are copied onto a new Outlook appointment. Any failure,
    ''' including a failed booking load, goes to ErrorHandler instead of the caller.
    ''' </summary>
    Protected Sub AddAppointment(gv As GridView, r As DataRow, blnMeeting As Boolean)
        Try
            Dim objBooking As Booking
            Dim objAppointment As Appointment
            If r Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            If gv.SelectedRowsCount > 1 OrElse gv.IsGroupRow(gv.GetSelectedRows()(0)) Then Exit Sub

            objBooking = New Booking
            objAppointment = New Appointment

            objBooking.Load(r("Booking ID"))

            objAppointment.Subject = objBooking.EventName
            objAppointment.Location = objBooking.Room
            objAppointment.StartDateTime = objBooking.TimeEventStart
            objAppointment.EndDateTime = objBooking.TimeEventEnd
            ' Meeting is only ever set to True here; when blnMeeting is False the appointment
            ' keeps its default.
            If blnMeeting Then objAppointment.Meeting = True
            objAppointment.CreateAppointment()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the selected field to the favorites in two places: dvwFavoriteFields, which tracks each
    ''' FieldID/ID pair with OriginalValue and Selected flags, and the table behind the favorites
    ''' grid. A pair that is not tracked yet gets a new row with OriginalValue 0 and Selected 1. A
    ''' tracked pair with Selected 0 is switched back to 1. A pair already selected only shows a
    ''' message and returns, so no duplicate row reaches the favorites grid.
    ''' </summary>
    Private Sub AddToFavorites()
        Dim row As System.Windows.Forms.DataGridViewRow
        Dim rowView As DataRowView
        Dim dvwField As DataView
        Dim dr As DataRow

        Try
            row = dgvFields.RowSelected
            If row Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            ' The pair is matched as a numeric filter; for example, FieldID 5 and ID 12 give
            ' "FieldID = 5 AND ID = 12".
            dvwFavoriteFields.RowFilter = "FieldID = " & row.Cells("FieldID").Value & " AND ID = " & row.Cells("ID").Value
            If dvwFavoriteFields.Count = 0 Then
                dr = dvwFavoriteFields.Table.NewRow
                dr("FieldID") = row.Cells("FieldID").Value
                dr("ID") = row.Cells("ID").Value
                dr("OriginalValue") = 0
                dr("Selected") = 1
                dvwFavoriteFields.Table.Rows.Add(dr)
            Else
                rowView = dvwFavoriteFields(0)
                If rowView.Item("Selected") = 0 Then
                    rowView.Item("Selected") = 1
                Else
                    ' The second cell of the selected row supplies the name shown in the message.
                    MessageBox.Show("'" & row.Cells(1).Value & "' is already in your list of Favorite Fields.", "Favorite Fields", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            ' Filters a copy of the field table so that reading Level, Field and FieldType for the
            ' match leaves the field grid's own view and rows unchanged.
            dvwField = New DataView(CType(dgvFields.DataSource, DataView).Table.Copy)
            dr = CType(dgvFavorites.DataSource, DataView).Table.NewRow

            dvwField.RowFilter = "FieldID = " & row.Cells("FieldID").Value & " AND ID = " & row.Cells("ID").Value
            If dvwField.Count <> 0 Then
                rowView = dvwField(0)
                dr("Level") = rowView("Level")
                dr("Field") = rowView("Field")
                dr("FieldID") = rowView("FieldID")
                dr("ID") = rowView("ID")
                dr("FieldType") = rowView("FieldType")
                CType(dgvFavorites.DataSource, DataView).Table.Rows.Add(dr)
                ' The tab caption is rebuilt from the grid's row count after the add, so it
                ' reflects the new favorite.
                tabFavorites.Text = "Favorite Fields (" & dgvFavorites.Rows.Count & ")"
            End If

        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub

    ''' <summary>
    ''' Convenience overload that includes both Basic and Advanced.
    ''' </summary>
    Public Function BrowseModes() As DataView
        Return BrowseModes(False)
    End Function

    ''' <summary>
    ''' Builds a read-only two-column lookup: "Basic" maps to QuickMode and "Advanced" to Standard.
    ''' blnBasicOnly leaves out the Advanced row. Sorting by Description lists "Advanced" before
    ''' "Basic" when both are present.
    ''' </summary>
    Public Function BrowseModes(ByVal blnBasicOnly As Boolean) As DataView
        Dim objDataTable As DataTable
        Dim dvw As New DataView
        Dim dr As DataRow

        objDataTable = New DataTable("Data")
        objDataTable.Columns.Add("Description", Type.GetType("System.String"))
        objDataTable.Columns.Add("ID", Type.GetType("System.Int32"))

        dr = objDataTable.NewRow
        dr(0) = "Basic"
        dr(1) = BrowseFilterMode.QuickMode
        objDataTable.Rows.Add(dr)

        If Not blnBasicOnly Then
            dr = objDataTable.NewRow
            dr(0) = "Advanced"
            dr(1) = BrowseFilterMode.Standard
            objDataTable.Rows.Add(dr)
        End If

        dvw.Table = objDataTable
        dvw.Sort = "Description"
        dvw.AllowNew = False
        dvw.AllowDelete = False

        Return dvw
    End Function


    ''' <summary>
    ''' Defaults to including resource entries.
    ''' </summary>
    Public Function BrowseTypes() As DataView
        Return BrowseTypes(True)
    End Function

    ''' <summary>
    ''' Builds the browse-type lookup. The branches are checked in order and only one applies:
    ''' billing mode, academic mode, calendar with resources, and otherwise the standard grids. For
    ''' example, calendar mode with blnResources False falls through to the standard grids without
    ''' the Resources row or the Everyday User row. Outside calendar mode, the user's saved queries
    ''' are appended after the fixed entries. The ID column therefore mixes BrowseType values with
    ''' query IDs, and mcbBrowse selections in FillForm are matched against both.
    ''' </summary>
    Public Function BrowseTypes(ByVal blnResources As Boolean) As DataView
        Dim objDataTable As DataTable
        Dim dvw As New DataView
        Dim dr As DataRow

        objDataTable = New DataTable("Data")
        objDataTable.Columns.Add("Description", Type.GetType("System.String"))
        objDataTable.Columns.Add("ID", Type.GetType("System.Int32"))

        If blnBillingMode Then
            dr = objDataTable.NewRow
            dr.Item(0) = "Transactions"
            dr.Item(1) = BrowseType.Billing
            objDataTable.Rows.Add(dr)
        ElseIf blnAcademicMode Then
            dr = objDataTable.NewRow
            dr.Item(0) = "Courses"
            dr.Item(1) = BrowseType.AcademicGrid
            objDataTable.Rows.Add(dr)

            dr = objDataTable.NewRow
            dr.Item(0) = "Course Dates"
            dr.Item(1) = BrowseType.AcademicCalendar
            objDataTable.Rows.Add(dr)
        ElseIf blnCalendar AndAlso blnResources <> False Then
            dr = objDataTable.NewRow
            dr.Item(0) = "Resources"
            dr.Item(1) = BrowseType.ResourceCalendar
            objDataTable.Rows.Add(dr)
        Else
            dr = objDataTable.NewRow
            dr.Item(0) = "Reservations"
            dr.Item(1) = BrowseType.ReservationGrid
            objDataTable.Rows.Add(dr)

            dr = objDataTable.NewRow
            dr.Item(0) = "Bookings"
            dr.Item(1) = BrowseType.BookingGrid
            objDataTable.Rows.Add(dr)

            dr = objDataTable.NewRow
            dr.Item(0) = "Service Orders"
            dr.Item(1) = BrowseType.ServiceOrderGrid
            objDataTable.Rows.Add(dr)

            If blnResources Then
                dr = objDataTable.NewRow
                dr.Item(0) = "Resources"
                dr.Item(1) = BrowseType.ResourceGrid
                objDataTable.Rows.Add(dr)
            End If

            ' The everyday-user entry needs three things: not calendar mode, a positive web user
            ' limit, and the user's security access to web user requests.
            If Not blnCalendar AndAlso TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.TELLERAWebUser_Requests) Then
                dr = objDataTable.NewRow
                dr.Item(0) = "Everyday User Reservations"
                dr.Item(1) = BrowseType.TelleraWebUserReservations
                objDataTable.Rows.Add(dr)
            End If
        End If

        Dim dvwQueries As DataView
        Dim drvQuery As DataRowView
        If Not blnCalendar Then
            If blnBillingMode Then
                dvwQueries = List.Queries(TELLERAUser.ID, True, BrowseMode.Billing)
            ElseIf blnAcademicMode Then
                dvwQueries = List.Queries(TELLERAUser.ID, True, BrowseMode.Academic)
            Else
                dvwQueries = List.Queries(TELLERAUser.ID, True, BrowseMode.Standard)
            End If
            ' Only the appended queries are sorted by description. The returned view has no sort,
            ' so fixed entries come first in insertion order.
            dvwQueries.Sort = "Description"
            For Each drvQuery In dvwQueries
                dr = objDataTable.NewRow
                dr.Item(0) = drvQuery("Description")
                dr.Item(1) = drvQuery("ID")
                objDataTable.Rows.Add(dr)
            Next
            ' The rows have already been copied into objDataTable, so the query view can be
            ' released.
            dvwQueries.Dispose()
            dvwQueries = Nothing
            drvQuery = Nothing
        End If

        dvw.Table = objDataTable
        dvw.AllowNew = False
        dvw.AllowDelete = False

        Return dvw
    End Function

    ''' <summary>
    ''' Overridable so a derived browse can choose the row; the base form uses gvData's focused row.
    ''' </summary>
    Protected Overridable Sub EditItem()
        EditItem(gvData.GetFocusedDataRow)
    End Sub

    ''' <summary>
    ''' Chooses the editor from the current mcbBrowse value. The reservation grid opens the
    ''' reservation editor from "Reservation ID", and the booking grid opens the booking editor from
    ''' "Booking ID". Every other browse type, saved queries included, does nothing. Editors open
    ''' modelessly as children of this form's MDI parent.
    ''' </summary>
    Protected Sub EditItem(r As DataRow)
        Dim objReservation As Reservation
        Dim objBooking As Booking
        Dim objReservationEdit As frmReservationEdit
        Dim objBookingEdit As frmBookingEdit

        Try
            If r Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Select Case CType(mcbBrowse.SelectedValue, BrowseType)
                Case BrowseType.ReservationGrid
                    objReservation = New Reservation
                    objReservation.Load(r("Reservation ID"))
                    objReservationEdit = New frmReservationEdit(objReservation)
                    objReservationEdit.MdiParent = MdiParent
                    objReservationEdit.Show()
                Case BrowseType.BookingGrid
                    objBooking = New Booking
                    objBooking.Load(r("Booking ID"))
                    objBookingEdit = New frmBookingEdit(objBooking)
                    objBookingEdit.MdiParent = MdiParent
                    objBookingEdit.Show()
            End Select
        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the "Reservation ID" display text of each selected row that is a valid handle and
    ''' not a group row. Those IDs are passed as XML to the stored procedure, and the returned
    ''' addresses go to a modal email dialog. An empty result is reported as a message rather than
    ''' opening an empty dialog.
    ''' </summary>
    Protected Sub EmailReservations(ByVal gv As GridView)
        Const SP As String = "tellera_RES_Browse_EmailAddresses"
        Dim objData As DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim ds As DataSet
        Dim dr As DataRow
        Dim dvw As DataView
        Dim frm As frmEmailReservation

        Try
            ' This check can throw before objData exists, which is why the Finally block tests it
            ' for Nothing.
            If gv.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            Cursor.Current = Cursors.WaitCursor

            objData = New DataAccessComponent
            objParams = objData.ParameterCollection

            ds = New DataSet("Reservations")
            dvw = New DataView

            ds.Tables.Add("Data")

            ' Mapping ID as an attribute makes GetXml emit one element per row; reservation 123
            ' becomes <Data ID="123" /> inside <Reservations>.
            ds.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            Dim rowIndexes As Integer() = gv.GetSelectedRows()
            For Each rowIndex As Integer In rowIndexes
                If Not gv.IsGroupRow(rowIndex) Then
                    If gv.IsValidRowHandle(rowIndex) Then
                        dr = ds.Tables("Data").NewRow
                        dr("ID") = gv.GetRowCellDisplayText(rowIndex, "Reservation ID")
                        ds.Tables("Data").Rows.Add(dr)
                    End If
                End If
            Next

            objParams.Add("@ReservationList", SqlDbType.Xml).Value = ds.GetXml

            dvw = objData.Retrieve(SP, objParams)

            If dvw.Count = 0 Then Throw New Exception("No Email Addresses are associated with the selected Reservations.", TELLERAException)

            frm = New frmEmailReservation
            frm.EmailReservations = dvw
            ' The dialog is modal, so the Dispose on the next line runs only after the user closes
            ' it.
            frm.ShowDialog(MdiParent)
            frm.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
            If objData IsNot Nothing Then objData.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Overridable so a derived browse can export a different grid.
    ''' </summary>
    Protected Overridable Sub ExportData()
        ExportData(gvData)
    End Sub

    Protected Sub ExportData(ByVal gv As GridView)
        Try
            ' An empty grid is refused with a message instead of producing an empty workbook.
            If gv.RowCount = 0 Then Throw New Exception("No data to export.", TELLERAException)
            ' The browse combo's text is passed along with the grid, so the export carries the
            ' current browse name.
            TELLERA.Common.BaseObjects.Functions.OutputToExcel(gv, mcbBrowse.Text)
        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub

    ''' <summary>
    ''' Retrieves the current user's favorite fields, passing EditType.AddNoDialog as the edit type.
    ''' There is no Try here, so a failure propagates to FillForm, whose Catch resets the persistent
    ''' connection.
    ''' </summary>
    Private Function FavoriteFields() As DataView
        Const SP As String = "tellera_RES_Browse_FavoriteFields"
        Dim objData As DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvw As DataView

        objData = New DataAccessComponent
        objParams = objData.ParameterCollection
        objParams.Add("@EditType", SqlDbType.Int).Value = EditType.AddNoDialog
        objParams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        dvw = objData.Retrieve(SP, objParams)
        objData.Dispose()
        objParams = Nothing

        Return dvw
    End Function

    ''' <summary>
    ''' Initial setup, where the order of steps matters. The filter mode is chosen before
    ''' SetFilterMode runs. The connection is kept open across the batch of list loads and closed
    ''' before InitializeFilter or SetFilterList. Favorite fields are loaded before SetFieldList
    ''' runs. The Catch also switches the persistent connection off so an error cannot leave it on.
    ''' </summary>
    Private Sub FillForm()
        Dim dvwBuildings As DataView
        Dim dvwBuildingsTemp As DataView

        Try
            Cursor.Current = Cursors.WaitCursor

            blnFilterAdvanced = True
            ' Outlook actions are offered only outside billing and academic modes, with an Outlook
            ' version configured and adding to personal calendars allowed.
            mnuOutlook.Visible = (Not blnBillingMode AndAlso Not blnAcademicMode AndAlso TELLERASettings.OutlookVersion <> 0 AndAlso TELLERASettings.AllowAddToPersonalCalendar)

            ' Review actions need the Audits license key outside billing and academic modes; state
            ' changes follow the same visibility.
            mnuReview.Visible = (Not blnBillingMode AndAlso Not blnAcademicMode AndAlso TELLERASettings.LicenseKeys.Contains(LicenseKey.Audits))
            mnuChangeState.Visible = mnuReview.Visible

            mnuReview.ContextMenu = ctxReview

            mnuShowServiceOrderItems.Visible = (Not blnBillingMode AndAlso Not blnAcademicMode AndAlso Not blnCalendar AndAlso TELLERASettings.LicenseKeys.Contains(LicenseKey.Catering))

            mnuChangeCalendarDayCountColor.Visible = blnCalendar
            
            If intBrowseType = BrowseType.NotSet Then
                intCurrentFilterMode = CType(TELLERAUser.BrowseFilterMode, BrowseFilterMode)
            Else
                intCurrentFilterMode = BrowseFilterMode.QuickMode
            End If

            ' Keeps one connection open for the many List lookups below; it is switched back off
            ' once the field list is built.
            DataAccessComponent.PersistConnection = True

            SetFilterMode()

            ' Calendar mode always starts on the booking grid, while the grid browse starts on the
            ' user's saved browse mode. A browse type passed to the constructor overrides both.
            If intBrowseType = BrowseType.NotSet Then
                If blnCalendar Then
                    mcbBrowse.SelectedValue = BrowseType.BookingGrid
                Else
                    mcbBrowse.SelectedValue = TELLERAUser.BrowseMode
                End If
            Else
                mcbBrowse.SelectedValue = intBrowseType
            End If

            ' Falls back to the first entry when nothing is selected or the value is -9999.
            If mcbBrowse.SelectedValue = Nothing OrElse mcbBrowse.SelectedValue = -9999 Then mcbBrowse.SelectedIndex = 0

            ' With AutoFillGroupFields the group is picked from a searchable combo; otherwise the
            ' plain text box is shown instead.
            If TELLERASettings.AutoFillGroupFields Then
                cboGroup.DataSource = CreateGroupsDataView()
                cboGroup.DisplayMember = "Description"
                cboGroup.ValueMember = "ID"
                ' -1 matches the "(all)" row that CreateGroupsDataView adds.
                cboGroup.SelectedValue = -1
                ' Each search wraps the typed text in wildcards and turns "*" into "%", so "ab*c"
                ' becomes "%ab%c%". Up to 100 groups are fetched, and an "(all)" row with ID -1 is
                ' added so the reset choice stays available. The List.Groups table must therefore
                ' have ID, Description and Active columns.
                cboGroup.SearchFunction = Function(query As String)
                                              Dim dvwGroups As DataView = TELLERA.Common.List.Groups(False, False, "%" & query.Replace("*", "%") & "%", 100)
                                              Dim r As DataRow = dvwGroups.Table.NewRow
                                              r("ID") = -1
                                              r("Description") = "(all)"
                                              r("Active") = 1
                                              dvwGroups.Table.Rows.Add(r)
                                              Return dvwGroups
                                          End Function
                cboGroup.Visible = True
                txtGroup.Visible = False
            Else
                cboGroup.Visible = False
                txtGroup.Visible = True
            End If

            dvwBuildings = List.Buildings(True, False, TELLERAUser.ID)
            ' A second view over the same table with the same filter and sort, so filtering the
            ' combo's own list does not change the Buildings view handed to it.
            dvwBuildingsTemp = New DataView(dvwBuildings.Table)
            dvwBuildingsTemp.RowFilter = dvwBuildings.RowFilter
            dvwBuildingsTemp.Sort = dvwBuildings.Sort
            cboBuilding.DataSource = dvwBuildingsTemp
            cboBuilding.BuildingViewType = BuildingViewType.Views
            cboBuilding.Areas = List.Areas(TELLERAUser.ID, True)
            cboBuilding.Buildings = dvwBuildings
            cboBuilding.Views = List.Views(False, TELLERAUser.ID, False, True)
            cboBuilding.SelectedValue = -1

            cboCategory.DataSource = List.Categories(CategoryType.NotSet, True, True, True, True, True, True, True, True, False)
            cboCategory.SelectedValue = -1

            cboBookingStatus.DataSource = List.Statuses(False, True, False, True, True, True, True, -9999, ActionType.NotSet, True)
            cboBookingStatus.SelectedValue = -1

            lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
            lblFirstContact.Text = TELLERASettings.FirstContactTitle & ":"
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
            lblRoom.Text = TELLERASettings.RoomTitleSingular & ":"

            calDateStart.DateFormat = TELLERAUser.FormatDateShort
            calDateEnd.DateFormat = TELLERAUser.FormatDateShort
            timStartingTime.TimeFormat = TELLERAUser.FormatTime
            timEndingTime.TimeFormat = TELLERAUser.FormatTime

            calDateStartQuick.DateFormat = TELLERAUser.FormatDateShort
            calDateEndQuick.DateFormat = TELLERAUser.FormatDateShort
            timStartingTimeQuick.TimeFormat = TELLERAUser.FormatTime
            timEndingTimeQuick.TimeFormat = TELLERAUser.FormatTime

            ' Each mode gets its own BrowseFilter. Billing also detaches the double-click open
            ' handler from the results grid, and the standard filter takes the user's combo-room
            ' preference.
            If blnBillingMode Then
                objFilter = New BrowseFilter(BrowseMode.Billing)
                RemoveHandler dgvResults.DoubleClick, AddressOf Me.btnOpen_Click
            ElseIf blnAcademicMode Then
                objFilter = New BrowseFilter(BrowseMode.Academic)
            Else
                objFilter = New BrowseFilter
                objFilter.IncludeComboRoomComponents = TELLERAUser.BrowseIncludeComboRoomComponents
            End If

            ' Academic mode always starts with an unlimited record count. Otherwise the user's
            ' saved count of 0, 100, 250, 500 or 1000 picks the check mark, with 0 meaning
            ' unlimited. Any other value leaves the check marks as they were.
            If blnAcademicMode Then
                mnu100.Checked = False
                mnu250.Checked = False
                mnu500.Checked = False
                mnu1000.Checked = False
                mnuUnlimited.Checked = True
            Else
                Select Case TELLERAUser.BrowseNumberOfRecords
                    Case 0
                        mnu100.Checked = False
                        mnu250.Checked = False
                        mnu500.Checked = False
                        mnu1000.Checked = False
                        mnuUnlimited.Checked = True
                    Case 100
                        mnu100.Checked = True
                        mnu250.Checked = False
                        mnu500.Checked = False
                        mnu1000.Checked = False
                        mnuUnlimited.Checked = False
                    Case 250
                        mnu100.Checked = False
                        mnu250.Checked = True
                        mnu500.Checked = False
                        mnu1000.Checked = False
                        mnuUnlimited.Checked = False
                    Case 500
                        mnu100.Checked = False
                        mnu250.Checked = False
                        mnu500.Checked = True
                        mnu1000.Checked = False
                        mnuUnlimited.Checked = False
                    Case 1000
                        mnu100.Checked = False
                        mnu250.Checked = False
                        mnu500.Checked = False
                        mnu1000.Checked = True
                        mnuUnlimited.Checked = False
                End Select
            End If
            ' "Starts or ends in range" is used only when the user prefers it and the form is not
            ' in billing or academic mode; otherwise "starts in range" is checked.
            If TELLERAUser.BrowseBookingStartsOrEndsInDateRange AndAlso Not blnBillingMode AndAlso Not blnAcademicMode Then
                mnuBookingStarts.Checked = False
                mnuBookingStartsOrEnds.Checked = True
            Else
                mnuBookingStarts.Checked = True
                mnuBookingStartsOrEnds.Checked = False
            End If

            dvwFavoriteFields = FavoriteFields()
            ' Resets the saved-filter ID to -1 each time the form is filled.
            intNextSavedFilterID = -1

            SetFieldList()

            DataAccessComponent.PersistConnection = False

            ' Filters in reservation mode get InitializeFilter, and every other mode builds the
            ' saved-filter list instead.
            If objFilter.BrowseMode = BrowseMode.Reservation Then
                InitializeFilter()
            Else
                SetFilterList()
            End If

            Select Case intCurrentFilterMode
                Case BrowseFilterMode.QuickMode
                    ActiveControl = calDateStartQuick
                Case BrowseFilterMode.Standard
                    ActiveControl = calDateStart
            End Select

            ' The all-records warning menu is the inverse of the user's no-warning preference.
            blnRetrieveAll = TELLERAUser.BrowseNoWarning
            mnuAllRecordsWarning.Checked = Not blnRetrieveAll

            mnuIncludeComboRoomComponents.Checked = TELLERAUser.BrowseIncludeComboRoomComponents
            mnuShowServiceOrderItems.Checked = TELLERAUser.BrowseShowServiceOrderItems

            ' Lines up the reset panels with the time panels of their filter layouts.
            pnlFilterReset.Left = pnlTimes.Left
            pnlQuickReset.Left = pnlTimesQuick.Left

            If blnBillingMode OrElse blnAcademicMode Then
                mnuFilterBySpecificRoom.Visible = False
            Else
                mnuFilterBySpecificRoom.Text = "When Filtering By Specific " & TELLERASettings.RoomTitleSingular
                mnuIncludeComboRoomComponents.Text = "Include Related Combo " & TELLERASettings.RoomTitlePlural
            End If

            ' Flags calendar initialization only when the user has the calendar set to fetch data
            ' automatically.
            If blnCalendar AndAlso TELLERAUser.CalendarAutoGetData Then blnInitializingCalendar = True
        Catch e As Exception
            DataAccessComponent.PersistConnection = False
            ErrorHandler(e)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Builds an empty ID/Description/Active table holding only the "(all)" row with ID -1. It has
    ''' the same shape as the group search results, so cboGroup binds to either one.
    ''' </summary>
    Private Shared Function CreateGroupsDataView() As DataView
        Dim dvw = New DataView()
        dvw.Table = New DataTable("datatable")

        dvw.Table.Columns.Add(New DataColumn("ID", Type.GetType("System.Int32")))
        dvw.Table.Columns.Add(New DataColumn("Description", Type.GetType("System.String")))
        dvw.Table.Columns.Add(New DataColumn("Active", Type.GetType("System.Int32")))

        Dim r = dvw.Table.NewRow
        r("ID") = -1
        r("Description") = "(all)"
        r("Active") = 1
        dvw.Table.Rows.Add(r)
        Return dvw
    End Function

    ''' <summary>
    ''' Gives the "(all)" row followed by one given group, both marked active.
    ''' </summary>
    Private Function CreateGroupsDataView(groupId As Integer, groupName As String) As DataView
        Dim dvw = CreateGroupsDataView()
        Dim r = dvw.Table.NewRow
        r("ID") = groupId
        r("Description") = groupName
        r("Active") = 1
        dvw.Table.Rows.Add(r)
        Return dvw
    End Function
#End Region

End Class
