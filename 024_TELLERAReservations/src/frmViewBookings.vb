''' <summary>
''' Shows a caller-supplied DataView of bookings in a grid, lets the user open the selected booking
''' in frmNavigator, and exports the grid to Excel. Callers set the write-only mode flags and pass
''' the view through the DataView constructor before the form loads. Load reads those flags to set
''' formats, hidden columns and the optional filter checkbox, then FillBookings binds the view and
''' SetColumns applies headers for the chosen mode. Clicking the grid runs SetEditButton, whose
''' result gates both the Open button and double-click opening. Errors in each step go to the shared
''' ErrorHandler instead of propagating.
''' </summary>
Public Class frmViewBookings
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Private blnCheckInStatus As Boolean
    Private blnShowOverrideDescriptionOnly As Boolean
    Private blnFinalExamBookings As Boolean

    ''' <summary>
    ''' Holds the same DataView object the caller passed in, so the RowFilter set here also applies
    ''' to the caller's view.
    ''' </summary>
    Private dvwBookings As DataView

    Public WriteOnly Property CheckInStatus() As Boolean
        Set(ByVal Value As Boolean)
            blnCheckInStatus = Value
        End Set
    End Property

    Public WriteOnly Property ShowOverrideDescriptionOnly() As Boolean
        Set(ByVal Value As Boolean)
            blnShowOverrideDescriptionOnly = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, the form shows exam-specific columns and headers, stays open after a booking is
    ''' opened, and names the export differently.
    ''' </summary>
    Public WriteOnly Property FinalExamBookings() As Boolean
        Set(ByVal Value As Boolean)
            blnFinalExamBookings = Value
        End Set
    End Property

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-click goes through the same path, but OpenBooking acts only if btnOpen is enabled, so
    ''' double-click opens a booking only after SetEditButton has granted access.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click, dgvBookings.DoubleClick
        If sender Is btnOpen Then
            Me.btnOpen.Enabled = True
        End If
        OpenBooking()
    End Sub

    Private Sub dgvBookings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBookings.Click
        SetEditButton()
    End Sub


    Private Sub frmViewBookings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dgvBookings.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime

            ' The handler is attached after Checked is set, so that assignment does not refill the
            ' grid before the FillBookings call at the end of Load.
            If blnShowOverrideDescriptionOnly = True Then
                chkOverrideDescriptionOnly.Visible = True
                chkOverrideDescriptionOnly.Checked = True
                AddHandler chkOverrideDescriptionOnly.CheckedChanged, AddressOf chkOverrideDescriptionOnly_CheckedChanged
            End If

            ' Column 5 holds the time zone, which is hidden when only one time zone is in use.
            If TELLERA.Common.Globals.Variables.TELLERASettings.MultipleTimeZones = False Then
                dgvBookings.HiddenColumns.Add(5)
            End If

            ' Exam mode shows 14 columns and hides the reservation start and end columns (1 and 2)
            ' as well as the time zone column.
            If blnFinalExamBookings = True Then
                dgvBookings.ColumnsVisible = 14

                dgvBookings.HiddenColumns.Add(1)
                dgvBookings.HiddenColumns.Add(2)
                dgvBookings.HiddenColumns.Add(5)
            End If

            FillBookings()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkOverrideDescriptionOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FillBookings()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportBookings()
    End Sub

    ''' <summary>
    ''' This constructor leaves dvwBookings as Nothing, so FillBookings fails on load and reports
    ''' the error through ErrorHandler.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal dvw As DataView)
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        dvwBookings = dvw
    End Sub

#Region "Function"

    ''' <summary>
    ''' Runs on load and on every checkbox change; it rebinds the grid and then reapplies the
    ''' headers.
    ''' </summary>
    Private Sub FillBookings()
        Try
            ' The filter applies only when the checkbox was offered and is ticked; otherwise any
            ' earlier filter is cleared.
            If blnShowOverrideDescriptionOnly = True AndAlso chkOverrideDescriptionOnly.Checked = True Then
                dvwBookings.RowFilter = "RoomType = " & 3
            Else
                dvwBookings.RowFilter = String.Empty
            End If

            dgvBookings.DataSource = dvwBookings

            SetColumns()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The booking is identified by the selected row's ReservationID and ID cells, which must hold
    ''' values that convert to Integer.
    ''' </summary>
    Private Sub OpenBooking()
        Try
            If dgvBookings.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If btnOpen.Enabled = True Then
                Dim row As DataGridViewRow = dgvBookings.RowSelected
                ' The editor opens under the same MDI parent as this list, not as a child of it.
                Dim frmEdit As New frmNavigator(CInt(row.Cells("ReservationID").Value), CInt(row.Cells("ID").Value)) With {.MdiParent = Me.MdiParent}
                frmEdit.Show()

                ' In exam mode the list stays open so several bookings can be opened in turn.
                If blnFinalExamBookings = False Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Header positions depend on the mode. For example, Status is column 9 normally but column 10
    ''' in exam mode, where Booking ID moves from 10 to 13 and column 12 gets no header.
    ''' </summary>
    Private Sub SetColumns()
        Try
            dgvBookings.Columns(0).HeaderText = "Date"
            dgvBookings.Columns(1).HeaderText = "Res Start"
            dgvBookings.Columns(2).HeaderText = "Res End"
            dgvBookings.Columns(5).HeaderText = "Time Zone"
            dgvBookings.Columns(6).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            dgvBookings.Columns(7).HeaderText = "Event"
            dgvBookings.Columns(8).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular

            If blnFinalExamBookings = True Then
                dgvBookings.Columns(3).HeaderText = "Start Time"
                dgvBookings.Columns(4).HeaderText = "End Time"
                dgvBookings.Columns(10).HeaderText = "Status"
                dgvBookings.Columns(11).HeaderText = "Same Classroom"
                dgvBookings.Columns(13).HeaderText = "Booking ID"
            Else
                dgvBookings.Columns(3).HeaderText = "Event Start"
                dgvBookings.Columns(4).HeaderText = "Event End"
                dgvBookings.Columns(9).HeaderText = "Status"
                dgvBookings.Columns(10).HeaderText = "Booking ID"
            End If

            ' Auto-sizing to displayed cells runs only when the grid reports no saved column
            ' layout, so a saved layout is not overwritten.
            If dgvBookings.ColumnsSaved = False Then
                dgvBookings.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(10, DataGridViewAutoSizeColumnMode.DisplayedCells)

                If blnFinalExamBookings = True Then
                    dgvBookings.AutoResizeColumn(11, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookings.AutoResizeColumn(13, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Open is enabled only when a row is selected and the current user has ModifyEvent security
    ''' access.
    ''' </summary>
    Private Sub SetEditButton()
        Try
            If Not dgvBookings.RowSelected Is Nothing Then
                btnOpen.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.ModifyEvent)
            Else
                btnOpen.Enabled = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ExportBookings()
        Try
            ' The export name is "Final Exam Bookings" in exam mode and "Bookings" otherwise.
            TELLERA.Common.BaseObjects.Functions.OutputToExcel(dgvBookings, If(blnFinalExamBookings, "Final Exam Bookings", "Bookings"))
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
