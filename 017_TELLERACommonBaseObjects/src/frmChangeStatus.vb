' Runs a two-step dialog that picks a new status for a reservation, with an optional reconfirm
' date and cancellation details, and optionally the bookings it applies to. The caller sets the
' write-only flags before the form loads, because FillForm reads them during Load. SetStatus and
' EnableNext keep the Finish button enabled only while every required input is present. With
' multiple bookings checked, the first MoveNext swaps the status panel for a bookings grid that
' SetBookings fills, and the second validates and closes with OK. The caller then reads the
' choices through the read-only properties.
Imports System.Windows.Forms
Imports TELLERA.Common.Globals
Imports System.Data
Imports System.Data.SqlClient
Imports TELLERA.Common.Data

Public Class frmChangeStatus

#Region "Class Variables"

    Private intReservationID As Integer
    ''' <summary>
    ''' Old status passed to the constructor; on the first grid load, rows whose column 14 holds
    ''' this value are preselected.
    ''' </summary>
    Private intOldStatusID As Integer
    ''' <summary>
    ''' Taken from the StatusTypeID column of the selected status row; a Canceled type shows the
    ''' cancellation panel.
    ''' </summary>
    Private intStatusType As Constants.StatusType
    ''' <summary>
    ''' Taken from the selected status row's ReconfirmDate column; while true, EnableNext requires a
    ''' date.
    ''' </summary>
    Private blnReconfirmDate As Boolean
    Private blnCancelStatusesOnly As Boolean
    Private blnHideMultiple As Boolean
    ''' <summary>
    ''' Cached booking query result; setting it to Nothing makes the next SetBookings query the
    ''' database again.
    ''' </summary>
    Private dvwBookings As DataView

#End Region

#Region "Class Properties"

    Public WriteOnly Property HideMultiple() As Boolean
        Set(ByVal value As Boolean)
            blnHideMultiple = value
        End Set
    End Property

    Public ReadOnly Property StatusID() As Integer
        Get
            Return CInt(cboStatus.SelectedValue)
        End Get
    End Property

    ''' <summary>
    ''' SetStatus clears the date when the status needs no reconfirmation, so callers should check
    ''' ReconfirmDate first.
    ''' </summary>
    Public ReadOnly Property StatusDate() As Date
        Get
            Return calReconfirmDate.DateSelected
        End Get
    End Property

    Public ReadOnly Property CancelReasonID() As Integer
        Get
            Return CInt(cboCancelReason.SelectedValue)
        End Get
    End Property

    Public ReadOnly Property CancelledBy() As String
        Get
            Return txtCanceledBy.Text
        End Get
    End Property

    Public ReadOnly Property CancelReason() As String
        Get
            Return txtCancelReason.Text
        End Get
    End Property

    Public ReadOnly Property StatusType() As Constants.StatusType
        Get
            Return intStatusType
        End Get
    End Property

    Public ReadOnly Property ReconfirmDate() As Boolean
        Get
            Return blnReconfirmDate
        End Get
    End Property

    Public ReadOnly Property UpdateReservationStatus() As Boolean
        Get
            Return chkUpdateReservationStatus.Checked
        End Get
    End Property

    ''' <summary>
    ''' Holds rows only after the bookings page has been shown and SetBookings has filled the grid.
    ''' </summary>
    Public ReadOnly Property Bookings() As DataGridViewSelectedRowCollection
        Get
            Return dgvItems.SelectedRows
        End Get
    End Property

    Public ReadOnly Property MultipleBookings() As Boolean
        Get
            Return chkMultipleBookings.Checked
        End Get
    End Property

    Public ReadOnly Property Items() As DataGridView
        Get
            Return dgvItems
        End Get
    End Property

    Public WriteOnly Property CancelStatusesOnly() As Boolean
        Set(ByVal value As Boolean)
            blnCancelStatusesOnly = value
        End Set
    End Property

    ''' <summary>
    ''' Writes straight to the checkbox, so unlike the other write-only flags it does not depend on
    ''' Load running afterwards.
    ''' </summary>
    Public WriteOnly Property DefaultUpdateReservationStatus() As Boolean
        Set(ByVal value As Boolean)
            Me.chkUpdateReservationStatus.Checked = value
        End Set
    End Property

#End Region


#Region "Form Events"

    Private Sub frmChangeStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

#Region "Done Page"

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        MoveNext()
    End Sub

#End Region


    ''' <summary>
    ''' Wired to four events so that every way the selection or text can change re-runs SetStatus.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated, cboStatus.TextChanged, cboStatus.Leave
        SetStatus()
    End Sub

    Private Sub calReconfirmDate_DateValidated() Handles calReconfirmDate.DateValidated
        EnableNext()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click, btnSelectAll.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If sender Is btnSelectAll Then
                dgvItems.SelectAll()
            Else
                dgvItems.ClearSelection()
            End If
            EnableNext()
            dgvItems.Focus()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkMultipleBookings_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMultipleBookings.CheckedChanged
        Try
            If chkMultipleBookings.Checked Then
                btnFinish.Text = "&Next >"
            Else
                btnFinish.Text = "&Finish"
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause; FillForm attaches it to both hide checkboxes. Dropping the cache
    ''' forces a fresh query that uses the new hide flags.
    ''' </summary>
    Private Sub chkItemsHideCancelledBookings_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        dvwBookings = Nothing
        SetBookings()
    End Sub

    Private Sub cboCancelReason_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboCancelReason.SelectionChangeCommitted, cboCancelReason.SelectedValueValidated, txtCanceledBy.TextChanged, txtCancelReason.TextChanged
        EnableNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' intStatus becomes the old status used to preselect bookings; the parameterless constructor
    ''' leaves it 0, which skips preselection.
    ''' </summary>
    Public Sub New(ByVal intReservation As Integer, ByVal intStatus As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intReservationID = intReservation
        intOldStatusID = intStatus
    End Sub

    Private Sub FillForm()
        Try
            dgvItems.ColumnsVisible = 9
            dgvItems.DateColumns.Add(0)
            dgvItems.WeekdayColumns.Add(1)
            dgvItems.TimeColumns.Add(2)
            dgvItems.TimeColumns.Add(3)
            ' The cancel-only flag must be set before Load, because the status list source is
            ' chosen here.
            If blnCancelStatusesOnly Then
                cboStatus.DataSource = List.Statuses(False, True, False, _
                    False, False, False, True, -9999, Variables.TELLERAUser.ID)
            Else
                cboStatus.DataSource = List.Statuses(False, Variables.TELLERAUser.ID)
            End If
            cboCancelReason.DataSource = List.CancelReasons(True)
            cboCancelReason.SelectedValue = 0

            ' Runs after the status list is bound, so the reconfirm date and cancellation panel
            ' match the initial selection.
            SetStatus()

            ' The handlers are attached in code, after setup, and both hide checkboxes share the
            ' same reload handler.
            AddHandler chkItemsHideCancelledBookings.CheckedChanged, AddressOf chkItemsHideCancelledBookings_CheckedChanged
            AddHandler chkItemsHideOldBookings.CheckedChanged, AddressOf chkItemsHideCancelledBookings_CheckedChanged

            ' Reads HideMultiple, so that flag must also be set before the form loads.
            chkMultipleBookings.Visible = Not blnHideMultiple
            EnableNext()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub SetStatus()
        Try
            ' Works only when a real status is selected; otherwise the else branch disables the
            ' date controls.
            If Not cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                Dim drvStatus As DataRowView = CType(cboStatus.SelectedItem, DataRowView)
                If Not drvStatus Is Nothing Then
                    blnReconfirmDate = CBool(drvStatus.Item("ReconfirmDate"))
                    intStatusType = CType(drvStatus.Item("StatusTypeID"), Constants.StatusType)
                    If blnReconfirmDate Then
                        calReconfirmDate.Enabled = True
                        lblReconfirmDate.Enabled = True
                    Else
                        calReconfirmDate.DateSelected = Nothing
                        calReconfirmDate.Enabled = False
                        lblReconfirmDate.Enabled = False
                    End If
                    ' In this single-line If, all three statements after Else belong to the Else
                    ' branch. A non-cancel status therefore clears both cancellation fields as
                    ' well as hiding the panel, so stale text is not returned through CancelledBy
                    ' or CancelReason.
                    If intStatusType = Constants.StatusType.Canceled Then pnlStatusCancel.Visible = True Else _
                    txtCanceledBy.Text = String.Empty : txtCancelReason.Text = String.Empty : pnlStatusCancel.Visible = False
                End If
            Else
                calReconfirmDate.DateSelected = Nothing
                calReconfirmDate.Enabled = False
                lblReconfirmDate.Enabled = False
            End If
            EnableNext()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetBookings()
        ' The Static local keeps its value between calls on this form, so reloads caused by the
        ' hide checkboxes do not reselect rows the user has changed.
        Static blnFirstSetBookings As Boolean
        Try
            If dvwBookings Is Nothing Then
                Dim dac As New DataAccessComponent
                Dim cmd As SqlParameterCollection = dac.ParameterCollection
                With cmd
                    .Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                    .Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                    ' Both hide flags come from the checkboxes at query time, which is why
                    ' toggling one clears the cache.
                    .Add("@HideOldBookings", SqlDbType.Bit).Value = CInt(chkItemsHideOldBookings.Checked)
                    .Add("@HideCancelledBookings", SqlDbType.Bit).Value = CInt(chkItemsHideCancelledBookings.Checked)
                End With
                ' Rows come back sorted by Date, Start, Room, matching the date, weekday and time
                ' formatting set on columns 0 to 3 in FillForm.
                dvwBookings = dac.Retrieve("tellera_RES_NavigatorTools_Bookings", "Date, Start, Room", cmd)
                cmd = Nothing
                dac.Dispose()
                dac = Nothing
            End If
            ' Applied on every call, cached or fresh. Only bookings with room and status access
            ' that are not invoiced and have a ParentCrossListBookingID of 0 are listed.
            dvwBookings.RowFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND ParentCrossListBookingID = 0"
            dgvItems.DataSource = dvwBookings
            dgvItems.Columns(4).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            ' Auto-sizes only when the grid has no saved column layout, so widths the user has
            ' saved are kept.
            If Not dgvItems.ColumnsSaved Then dgvItems.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvItems.Columns(5).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            If Not dgvItems.ColumnsSaved Then dgvItems.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' Example: built with status 5, the first load selects every row whose column 14
            ' equals 5; later loads skip this block.
            If ((intOldStatusID <> 0) AndAlso (Not blnFirstSetBookings)) Then
                blnFirstSetBookings = True
                Dim obj As DataGridViewRow
                For Each obj In dgvItems.Rows
                    If obj.Cells(14).Value = intOldStatusID Then
                        obj.Selected = True
                    End If
                Next obj
            End If

            ' Re-evaluated here so Finish reflects any preselected rows.
            EnableNext()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub MoveNext()
        Try
            ' Finish applies when the bookings page is showing, or on the status page with
            ' multiple unchecked; with multiple checked, the status page instead advances to the
            ' bookings page.
            If pnlBookings.Visible OrElse (pnlChangeStatus.Visible AndAlso Not chkMultipleBookings.Checked) Then

                ' Verify Data
                If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                    cboStatus.Focus()
                    ' Validation failures are raised as exceptions so that the catch below reports
                    ' them through the shared error handler.
                    Throw New Exception("Status is required.", Variables.TELLERAException)
                End If

                ' The 50 and 255 character limits apply even when the cancellation panel is
                ' hidden, although SetStatus empties these boxes in that case.
                If txtCanceledBy.Text.Length > 50 Then
                    txtCanceledBy.Focus()
                    Throw New Exception("Who Cancelled this booking must be 50 characters long or less.", Variables.TELLERAException)
                End If

                If txtCancelReason.Text.Length > 255 Then
                    txtCancelReason.Focus()
                    Throw New Exception("Notes must be 255 characters or less.", Variables.TELLERAException)
                End If

                ' Close form
                DialogResult = DialogResult.OK
                ' DialogResult OK tells the caller to read the properties; btnCancel closes
                ' without setting it.
                Me.Close()
            ElseIf pnlChangeStatus.Visible Then
                pnlBookings.Visible = True
                pnlChangeStatus.Visible = False
                btnPrevious.Visible = True
                btnFinish.Text = "&Finish"
                ' The grid is loaded only when its page is first reached, not during Load.
                SetBookings()
                EnableNext()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
            ' A failure raised from the bookings page returns the user to the status page, where
            ' the invalid field lives.
            If pnlBookings.Visible Then MovePrevious()
        End Try
    End Sub

    Private Sub MovePrevious()
        Try
            pnlChangeStatus.Visible = True
            pnlBookings.Visible = False
            ' The status page is only reached backwards when multiple bookings are in use, so the
            ' button shows Next again.
            btnFinish.Text = "&Next >"
            btnPrevious.Visible = False
            EnableNext()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Central gate for btnFinish; it is called after each input change and page switch, and its
    ''' rules depend on which panel is visible.
    ''' </summary>
    Private Sub EnableNext()
        Try
            Dim blnEnable As Boolean = True
            If pnlChangeStatus.Visible Then
                If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                    blnEnable = False
                ElseIf Not CType(cboStatus.SelectedItem, DataRowView).Item("ReconfirmDate") = 0 AndAlso calReconfirmDate.DateSelected = Nothing Then

                    'The Reconfirm Date needs to be entered if the status requires it
                    blnEnable = False
                End If
                If pnlStatusCancel.Visible Then
                    ' A cancellation needs both a reason and the name of who cancelled.
                    If cboCancelReason.CheckValueSelected = Constants.EMSIDNothing OrElse txtCanceledBy.Text = String.Empty Then
                        blnEnable = False
                    ElseIf CType(cboCancelReason.SelectedItem, DataRowView).Item("RequireNotes") <> 0 AndAlso txtCancelReason.Text = String.Empty Then
                        blnEnable = False
                    End If
                End If
            ElseIf pnlBookings.Visible Then
                ' On the bookings page, at least one selected row is required.
                blnEnable = dgvItems.SelectedRows.Count <> 0
            End If
            btnFinish.Enabled = blnEnable

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
