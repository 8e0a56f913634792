' Records actual attendance for the bookings on one chosen past date, optionally filtered by
' building and status. A validated date, or a building or status change, calls FillBookings, which
' first calls SaveBookings to write pending edits and then requeries and rebinds the grid. Editing
' a cell flags its row as Edited, and SaveBookings writes back only rows whose Edited value is
' non-zero. The dvwBookings view is the state shared between loading and saving, and closing the
' form saves once more while blocking any further reload.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Partial Public Class frmAttendanceEntry

    ''' <summary>
    ''' Nothing until the first successful FillBookings, so SaveBookings exits early before any data
    ''' has been loaded.
    ''' </summary>
    Private dvwBookings As DataView

    ''' <summary>
    ''' Set when the form starts closing so that FillBookings, reached through control events during
    ''' close, returns without saving or requerying.
    ''' </summary>
    Private blnClosing As Boolean

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub frmAttendanceEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    ''' <summary>
    ''' A null Setup Count or Actual Attendance becomes 0 so the saved parameter is numeric. Edited
    ''' is set to 1 so SaveBookings picks the row up. Row index -1 is the header and is skipped.
    ''' </summary>
    Private Sub dgvBookings_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBookings.CellValueChanged

        Try
            If e.RowIndex >= 0 Then
                If IsNull(dgvBookings.Rows(e.RowIndex).Cells("Setup Count").Value) Then
                    dgvBookings.Rows(e.RowIndex).Cells("Setup Count").Value = 0
                End If
                If IsNull(dgvBookings.Rows(e.RowIndex).Cells("Actual Attendance").Value) Then
                    dgvBookings.Rows(e.RowIndex).Cells("Actual Attendance").Value = 0
                End If

                dgvBookings.Rows(e.RowIndex).Cells("Edited").Value = 1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A FormatException, such as text typed into a numeric cell, is ignored without reporting. Any
    ''' other exception is rethrown into the Catch so that ErrorHandler reports it.
    ''' </summary>
    Private Sub dgvBookings_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvBookings.DataError

        Try
            If TypeOf e.Exception Is System.FormatException Then
                Exit Sub
            End If
            Throw e.Exception
        Catch ex As Exception
            ErrorHandler(ex, False)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Try
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The Static dte survives between calls and holds the last date accepted, so validating the
    ''' same date again does not requery unless the grid has no data source.
    ''' </summary>
    Private Sub calDate_DateValidated() Handles calDate.DateValidated

        Static dte As Date

        Try
            ' Dates before the lock date or after today's offset date are reset to MinValue before
            ' the throw, so the rejected date is not kept.
            If calDate.DateSelected = Date.MinValue Then Throw New Exception("Date is required.", TELLERAException)
            If calDate.DateSelected < BookingLockDate() Then
                calDate.DateSelected = Date.MinValue
                Throw New Exception("Date must be after " & Format(BookingLockDate(), TELLERAUser.FormatDateShort) & ".", TELLERAException)
            End If
            If calDate.DateSelected > Common.Functions.GetTodayOffSet() Then
                calDate.DateSelected = Date.MinValue
                Throw New Exception("Date must be today or earlier.", TELLERAException)
            End If

            If calDate.DateSelected <> dte OrElse dgvBookings.DataSource Is Nothing Then
                FillBookings()
            End If

            dte = calDate.DateSelected
        Catch ex As Exception
            ' Clearing the grid means the condition above is true on the next valid date, even if
            ' that date equals dte.
            dgvBookings.DataSource = Nothing
            ErrorHandler(ex)
            SelectControl(calDate)
        End Try

    End Sub

    ''' <summary>
    ''' Both a committed pick and a validated typed value trigger a reload, which also saves pending
    ''' edits first.
    ''' </summary>
    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.SelectionChangeCommitted, cboBuilding.SelectedValueValidated

        FillBookings()

    End Sub

    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated

        FillBookings()

    End Sub

    ''' <summary>
    ''' The flag is set before saving so that any FillBookings raised during close exits without
    ''' reloading.
    ''' </summary>
    Private Sub frmAttendanceEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try
            blnClosing = True
            SaveBookings()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#Region "Form and Control Handling Functions"

    Private Sub FillForm()

        Try

            ' Column 3 is hidden when only one time zone is in use.
            If TELLERASettings.MultipleTimeZones = False Then dgvBookings.HiddenColumns.Add(3)
            dgvBookings.ReadOnly = False
            dgvBookings.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvBookings.StandardTab = False
            calDate.DateFormat = TELLERAUser.FormatDateShort
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
            cboBuilding.DataSource = List.Buildings(True, True, False, TELLERAUser.ID, True)
            cboBuilding.DisplayMember = "Description"
            cboBuilding.ValueMember = "ID"
            ' A value of -1 means no building filter in FillBookings.
            cboBuilding.SelectedValue = CType(-1, Integer)

            Dim dvwStatus As DataView = List.Statuses(False, TELLERAUser.ID)
            ' An "(all)" row with ID -1 is added to the status table so that selecting it produces
            ' no StatusID filter.
            Dim drwStatus As DataRow = dvwStatus.Table.NewRow()

            drwStatus("Description") = "(all)"
            drwStatus("ID") = CType(-1, Integer)
            drwStatus("Active") = 1
            dvwStatus.Table.Rows.Add(drwStatus)

            cboStatus.DataSource = dvwStatus
            cboStatus.DisplayMember = "Description"
            cboStatus.ValueMember = "ID"
            cboStatus.SelectedValue = CType(-1, Integer)

            dgvBookings.TimeFormat = TELLERAUser.FormatTime
            dgvBookings.DateFormat = TELLERAUser.FormatDateShortPlusDay

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub FillBookings()

        Try
            ' Nothing is loaded until a valid date exists.
            If blnClosing Then Exit Sub
            If calDate.DateSelected = Date.MinValue Then Exit Sub

            ' Edits in the current view are saved before dvwBookings is replaced by the new
            ' result, otherwise they would be lost.
            SaveBookings()

            Cursor.Current = Cursors.WaitCursor

            ' If the combo holds no valid selection, it falls back to -1 so that no filter is
            ' applied.
            If cboBuilding.CheckValueSelected() = Constants.EMSIDNothing Then
                cboBuilding.SelectedValue = CType(-1, Integer)
            End If
            If cboStatus.CheckValueSelected() = Constants.EMSIDNothing Then
                cboStatus.SelectedValue = CType(-1, Integer)
            End If

            Dim DAC As New DataAccessComponent
            Dim objPC As SqlClient.SqlParameterCollection = DAC.ParameterCollection()
            Dim strWhereClause As String = String.Empty

            objPC.Add("@EditType", SqlDbType.Int).Value = CType(EditType.Browse, EditType)
            objPC.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
            objPC.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

            ' The clause is built from the selections, for example building 5 and status 2 give
            ' "BuildingID = 5 AND StatusID = 2", and an empty clause applies no filter.
            If Not (cboBuilding.SelectedValue = CType(-1, Integer)) Then
                strWhereClause = "BuildingID = " & cboBuilding.SelectedValue
            End If
            If Not (cboStatus.SelectedValue = CType(-1, Integer)) Then
                If strWhereClause = String.Empty Then
                    strWhereClause = "StatusID = " & cboStatus.SelectedValue
                Else
                    strWhereClause = strWhereClause & (" AND StatusID = " & cboStatus.SelectedValue)
                End If
            End If

            ' Results come back sorted by Date, Start, Room.
            dvwBookings = DAC.Retrieve("tellera_RES_AttendanceEntry", "Date, Start, Room", strWhereClause, objPC)
            dgvBookings.DataSource = dvwBookings

            ' Headers are set by column position, so these indexes depend on the column order of
            ' the procedure's result.
            dgvBookings.Columns(4).HeaderText = TELLERASettings.GroupTitleSingular
            dgvBookings.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvBookings.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular

            ' Columns are auto-sized only when no saved layout exists, so a saved layout is not
            ' overwritten.
            If Not dgvBookings.ColumnsSaved Then
                dgvBookings.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Actual Attendance is the only column left editable.
            For Each dgvCol As DataGridViewColumn In dgvBookings.Columns
                Select Case dgvCol.Name
                    Case "Actual Attendance"
                        dgvCol.ReadOnly = False
                    Case Else
                        dgvCol.ReadOnly = True
                End Select
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub SaveBookings()

        Dim DAC As DataAccessComponent = Nothing

        Try
            If dvwBookings Is Nothing Then Exit Sub

            Cursor.Current = Cursors.WaitCursor

            DAC = New DataAccessComponent(True)
            Dim objPC As SqlClient.SqlParameterCollection = DAC.ParameterCollection()

            ' The filter limits the loop to rows flagged by CellValueChanged.
            dvwBookings.RowFilter = "Edited <> 0"
            For Each drv As DataRowView In dvwBookings
                ' One parameter collection is reused, so it is cleared for each row before its
                ' values are added.
                objPC.Clear()
                objPC.Add("@EditType", SqlDbType.Int).Value = CType(EditType.UpdateAttendanceEntry, EditType)
                objPC.Add("@BookingID", SqlDbType.Int).Value = drv("BookingID")
                objPC.Add("@ActualAttendance", SqlDbType.Int).Value = drv("Actual Attendance")
                objPC.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

                DAC.Execute("tellera_RES_AttendanceEntry", objPC)
            Next

            ' Setting DAC to Nothing after disposing keeps the Finally block from disposing it a
            ' second time on success.
            DAC.Dispose()
            DAC = Nothing
            objPC = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            If DAC IsNot Nothing Then DAC.Dispose()
            ' The Finally block resets PersistConnection whether or not the loop failed.
            DataAccessComponent.PersistConnection = False
            Cursor.Current = Cursors.Default
        End Try

    End Sub

#End Region

End Class
