' A dialog for finding a reservation by date range, group and event-name prefix, then returning
' the chosen one to the caller through read-only properties. On load, FillForm sets labels and
' date formats and shows either a bound group combo box or a text box filled from the browse form,
' depending on a setting. Display runs FillList, which queries the stored procedure and binds the
' grid. Select, by button or double-click, copies the highlighted row into the fields, sets
' DialogResult to OK and closes. The properties are set only in that path, so callers should read
' them only after an OK result.
Imports TELLERA.Common.Globals

Public Class frmPaymentEntryReservations
    Inherits TELLERA.Common.BaseObjects.GenericForm


    Private intGroupID As Integer
    Private intReservationID As Integer
    Private strGroup As String
    Private strEventName As String
    Private intGroupStatusID As TELLERA.Common.Constants.GroupStatus

#Region "Properties"
    ''' <summary>
    ''' Each of these four properties is assigned only in btnSelect_Click.
    ''' </summary>
    Public ReadOnly Property ReservationID() As Integer
        Get
            ReservationID = intReservationID
        End Get
    End Property
    Public ReadOnly Property Group() As String
        Get
            Group = strGroup
        End Get
    End Property
    Public ReadOnly Property EventName() As String
        Get
            EventName = strEventName
        End Get
    End Property
    Public ReadOnly Property GroupStatusID() As TELLERA.Common.Constants.GroupStatus
        Get
            GroupStatusID = intGroupStatusID
        End Get
    End Property
#End Region

#Region "Events"

#Region "Close"
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

#Region "Select"
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click, dgvReservations.DoubleClick
        Try
            ' With nothing highlighted, the exception goes to ErrorHandler and the dialog stays
            ' open with DialogResult unchanged.
            If dgvReservations.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            ' Cell positions 0, 1, 2 and 6 must match the column order returned by
            ' tellera_BIL_PaymentEntry_Reservations; reordering the procedure's columns would
            ' misassign these fields.
            intReservationID = CInt(dgvReservations.RowSelected.Cells(0).Value)
            strEventName = CStr(dgvReservations.RowSelected.Cells(1).Value)
            strGroup = CStr(dgvReservations.RowSelected.Cells(2).Value)
            intGroupStatusID = CType(CInt(dgvReservations.RowSelected.Cells(6).Value), TELLERA.Common.Constants.GroupStatus)
            Me.DialogResult = DialogResult.OK

            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Fill List"
    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplay.Click

        FillList()

    End Sub
#End Region

#Region "Set Dates"
    Private Sub calDateStart_DateValidated() Handles calDateStart.DateValidated

        ' The Boolean result of SetDates is ignored here; the call is used only to normalise the
        ' end date after the start date changes.
        SetDates()

    End Sub
#End Region

#Region "Group Search"
    ' The group search button is clicked.
    Private Sub btnGroupSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click

        GetGroup()

    End Sub
#End Region

#Region "Form Load"
    Private Sub frmPaymentEntryReservations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub
#End Region

#Region "Group Selected"
    Private Sub cboGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedValueValidated, cboGroup.SelectionChangeCommitted
        Try
            ' Both events update the stored ID; if the conversion throws, intGroupID keeps its
            ' previous value.
            intGroupID = CInt(cboGroup.CheckValueSelected)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#End Region

#Region "Procedures"

#Region "Fill Form"
    ' Description:  Fills the form with default values.

    Private Sub FillForm()

        Try

            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & ":"
            dgvReservations.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            calDateStart.DateFormat = Variables.TELLERAUser.FormatDateShort
            calDateEnd.DateFormat = Variables.TELLERAUser.FormatDateShort

            ' When True, the group is chosen from the combo box and the text box is hidden;
            ' otherwise the combo box is hidden and the text box only shows the name returned by
            ' the browse form.
            If Variables.TELLERASettings.AutoFillGroupFields = True Then
                cboGroup.DataSource = TELLERA.Common.List.Groups
                cboGroup.DisplayMember = "Description"
                cboGroup.ValueMember = "ID"
                txtGroup.Visible = False
            Else
                cboGroup.Visible = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Fill List"
    Private Sub FillList()

        Try

            ' Comparing a Date with Nothing tests for the default DateTime value, so an unset
            ' start date stops the search.
            If calDateStart.DateSelected = Nothing Then
                Throw New Exception("Start Date is required.", Variables.TELLERAException)
            End If

            If calDateEnd.DateSelected = Nothing Then
                calDateEnd.DateSelected = calDateStart.DateSelected
            End If

            Dim objDCT As New TELLERA.Common.DataAccessComponent
            Dim dv As DataView

            Dim objParams As SqlClient.SqlParameterCollection = objDCT.ParameterCollection

            objParams.Add("@StartDate", SqlDbType.DateTime).Value = calDateStart.DateSelected
            ' Adding 1439 minutes moves the end to 23:59 of the same day, e.g. an end of 5 March
            ' 00:00 becomes 5 March 23:59, so that day's reservations are included.
            objParams.Add("@EndDate", SqlDbType.DateTime).Value = calDateEnd.DateSelected.AddMinutes(1439)
            objParams.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            ' A trailing % is appended, so the text is sent as a prefix pattern; an empty box
            ' sends only %.
            objParams.Add("@EventName", SqlDbType.NVarChar).Value = txtEventName.Text & "%"
            dv = objDCT.Retrieve("tellera_BIL_PaymentEntry_Reservations", "[Event Name]", objParams)
            objDCT.Dispose()
            objParams = Nothing

            ' Fill the grid.
            dgvReservations.DataSource = dv

            ' The header carries the grid's row count, e.g. 12 rows gives "Reservation No. (12)".
            dgvReservations.Columns(0).HeaderText = "Reservation No. (" & CStr(dgvReservations.Rows.Count) & ")"
            dgvReservations.Columns(2).HeaderText = Variables.TELLERASettings.GroupTitleSingular

            If dgvReservations.ColumnsSaved = False Then
                dgvReservations.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReservations.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Get a Group"
    ' Description:  Launches the group browse form to select a group.

    Private Sub GetGroup()

        Try

            Dim frmBrowse As New Reservations.frmGroupBrowse ' Group browse form.

            ' Any result other than Cancel counts as a selection.
            If frmBrowse.ShowDialog(Me) <> DialogResult.Cancel Then
                intGroupID = frmBrowse.GroupID
                If Variables.TELLERASettings.AutoFillGroupFields = True Then
                    ' Rebinding before setting SelectedValue lets a group added in the browse form
                    ' be found in the list.
                    If frmBrowse.GroupsChanged Then
                        cboGroup.DataSource = TELLERA.Common.List.Groups
                        cboGroup.DisplayMember = "Description"
                        cboGroup.ValueMember = "ID"
                    End If
                    cboGroup.SelectedValue = intGroupID
                Else
                    txtGroup.Text = frmBrowse.GroupName
                End If

            End If

            frmBrowse.Dispose()
            frmBrowse = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Set Dates"
    ' Validates the start and end dates.

    Private Function SetDates() As Boolean

        Try

            ' Set dates.
            If Not Me.DesignMode Then
                ' The literal #1/2/1900# is handled the same as an empty date; with no start date
                ' the function returns False and leaves the end date alone.
                If calDateStart.DateSelected = Nothing OrElse calDateStart.DateSelected = #1/2/1900# Then
                    Return False
                End If
                ' An empty end date takes the start date.
                If calDateEnd.DateSelected = Nothing OrElse calDateEnd.DateSelected = #1/2/1900# Then
                    Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
                End If
                If Not calDateStart.DateSelected = Nothing AndAlso Not calDateEnd.DateSelected = Nothing Then
                    ' An end earlier than the start is raised to it, e.g. start 10 March with end
                    ' 5 March makes the end 10 March.
                    If calDateEnd.DateSelected < calDateStart.DateSelected Then
                        calDateEnd.DateSelected = calDateStart.DateSelected
                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            ' After an error the function ends without a Return, so it yields False.
            ErrorHandler(ex)
        End Try

    End Function
#End Region

#End Region

End Class
