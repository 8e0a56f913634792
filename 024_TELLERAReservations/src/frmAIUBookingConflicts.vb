' Shows booking conflicts and duplicate bookings, supplied by the caller as two DataViews, each on
' its own tab. On Load, FillForm binds both grids, sets column headers from user formats and
' settings, and removes any tab whose view is empty. Go To opens the selected conflict's booking
' in a navigator on the MDI parent and is enabled only while the conflicts tab is selected. Print
' prints the grid on the selected tab.
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmAIUBookingConflicts

#Region "Property"

    ''' <summary>
    ''' Must be assigned before the form loads, because FillForm binds and counts this view on Load.
    ''' </summary>
    Public WriteOnly Property Bookings() As DataView
        Set(ByVal Value As DataView)
            dvwBookings = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be assigned before the form loads, because FillForm binds and counts this view on Load.
    ''' </summary>
    Public WriteOnly Property Duplicates() As DataView
        Set(ByVal Value As DataView)
            dvwDuplicates = Value
        End Set
    End Property

#End Region

#Region "Variable"

    Private dvwBookings As DataView
    Private dvwDuplicates As DataView

#End Region

#Region "Events"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub frmAIUBookingConflicts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try

            If tabResults.SelectedTab Is tabConflicts Then
                PrintList(Me.Text, dgvBookings)
            ElseIf tabResults.SelectedTab Is tabDuplicates Then
                PrintList(Me.Text, dgvDuplicates)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking a conflict row does the same as pressing Go To.
    ''' </summary>
    Private Sub btnGoTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoTo.Click, dgvBookings.DoubleClick
        GoToBooking()
    End Sub

    Private Sub tabResults_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles tabResults.SelectedIndexChanged
        Try
            ' Go To reads only the conflicts grid, so it is disabled while the duplicates tab is
            ' showing.
            btnGoTo.Enabled = (tabResults.SelectedTab Is tabConflicts)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Methods"

    Private Sub FillForm()

        Try

            'Bookings
            dgvBookings.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = TELLERAUser.FormatTime
            dgvBookings.DataSource = dvwBookings

            ' The header shows the bound row count, so binding five rows gives "Date (5)".
            dgvBookings.Columns(0).HeaderText = "Date (" & dgvBookings.Rows.Count & ")"
            dgvBookings.Columns(3).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvBookings.Columns(4).HeaderText = TELLERASettings.RoomTitleSingular

            ' Columns are auto-sized only when the grid has no saved layout, so saved widths are
            ' kept.
            If Not dgvBookings.ColumnsSaved Then
                dgvBookings.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            'Duplicates
            dgvDuplicates.DateFormat = TELLERAUser.FormatDateShort
            dgvDuplicates.TimeFormat = TELLERAUser.FormatTime
            dgvDuplicates.DataSource = dvwDuplicates

            dgvDuplicates.Columns(0).HeaderText = "Dept (" & dgvDuplicates.Rows.Count & ")"
            dgvDuplicates.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvDuplicates.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular

            If Not dgvDuplicates.ColumnsSaved Then
                dgvDuplicates.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvDuplicates.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvDuplicates.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' If the conflicts tab is removed, the duplicates tab becomes index 0 and Go To ends
            ' up disabled below. If both are removed, no tab is selected and Go To stays disabled.
            If dvwBookings.Count = 0 Then
                tabResults.TabPages.Remove(tabConflicts)
            End If

            If dvwDuplicates.Count = 0 Then
                tabResults.TabPages.Remove(tabDuplicates)
            End If

            tabResults.SelectedIndex = 0

            btnGoTo.Enabled = (tabResults.SelectedTab Is tabConflicts)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub GoToBooking()

        Try

            ' Throwing here sends the message to ErrorHandler in the Catch below, so no booking is
            ' loaded.
            If dgvBookings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            Dim objBooking As New Booking()
            ' Column 7 of the conflicts grid holds the booking ID.
            objBooking.Load(CInt(dgvBookings.RowSelected.Cells(7).Value))
            ' The navigator is opened for the booking's reservation with that booking. This
            ' requires the form to be an MDI child of a BaseForm.
            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(objBooking.ReservationID, objBooking.ID)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
