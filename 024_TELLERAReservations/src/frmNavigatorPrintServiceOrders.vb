' Lists a reservation's booking details, limited to resource category type codes CAT, RSO and RES,
' and prints service orders for the rows the user highlights. On load, FillForm binds a category
' combo that gains an extra "(all)" entry valued -1, then calls SetServiceOrderList. The booking
' details are fetched once into the shared dvwServiceOrders view; later category changes only
' re-filter it. Printing copies grid column 8 of each selected row into a one-table DataSet that
' is handed to ServiceOrdersReport.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmNavigatorPrintServiceOrders
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Set only by the overloaded constructor; the parameterless one leaves it at 0, and 0 is then
    ''' passed to both stored procedures.
    ''' </summary>
    Private intReservationID As Integer
    ''' <summary>
    ''' Loaded on the first SetServiceOrderList call and reused afterwards, so category changes
    ''' filter it without another database call.
    ''' </summary>
    Private dvwServiceOrders As DataView

#Region "  EVENTS "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectionChangeCommitted, cboCategory.SelectedValueValidated
        SetServiceOrderList()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintServiceOrders()
    End Sub

    Private Sub frmNavigatorPrintServiceOrders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region "  OVERLOADED CONSTRUCTORS  "

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal intReservation As Integer)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        intReservationID = intReservation

    End Sub

#End Region

#Region "  METHODS  "

    Private Sub FillForm()

        Try

            cboCategory.DataSource = ReservationCategoriesUsed()
            cboCategory.DisplayMember = "Description"
            cboCategory.ValueMember = "ID"
            ' Selects the "(all)" row that ReservationCategoriesUsed appends, so the first list
            ' covers every category.
            cboCategory.SelectedValue = -1

            dgvServiceOrders.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvServiceOrders.TimeFormat = TELLERAUser.FormatTime

            ' Must run after the combo is bound, because the filter reads
            ' cboCategory.SelectedValue.
            SetServiceOrderList()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PrintServiceOrders()

        Dim dstServiceOrders As DataSet
        Dim drwServiceOrder As DataRow

        Try

            If (dgvServiceOrders.SelectedRows.Count = 0) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Cursor = Cursors.WaitCursor

            dstServiceOrders = New DataSet("ServiceOrders")
            dstServiceOrders.Tables.Add("Data")
            ' Attribute mapping makes each ID an XML attribute of its Data element when the
            ' DataSet is written as XML.
            dstServiceOrders.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            For Each row As DataGridViewRow In dgvServiceOrders.SelectedRows
                drwServiceOrder = dstServiceOrders.Tables("Data").NewRow
                ' Cell 8 is taken as the service order ID, so moving grid columns changes what
                ' gets printed.
                drwServiceOrder.Item("ID") = row.Cells(8).Value
                dstServiceOrders.Tables("Data").Rows.Add(drwServiceOrder)
            Next

            Report = ServiceOrdersReport(dstServiceOrders)
            RunReport()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            ' Runs even when the empty-selection exception is thrown, so the wait cursor never
            ' sticks.
            Cursor = Cursors.Default

        End Try

    End Sub

    Private Function ReservationCategoriesUsed() As DataView

        Try

            Dim dst As DataTable
            Dim drwAll As DataRow
            Dim dac As DataAccessComponent
            Dim cmd As SqlParameterCollection
            Dim dvwData As DataView

            dac = New DataAccessComponent

            cmd = dac.ParameterCollection()

            cmd.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            cmd.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

            'GETS DISTINCT CATEGORIES AVAILABLE BY RESERVATIONS
            dvwData = dac.Retrieve("tellera_RES_Reservation_Categories_Used", "Description", cmd)

            dst = dvwData.Table

            ' Assumes column 0 holds the description and column 1 the ID, giving a row ("(all)",
            ' -1).
            drwAll = dst.NewRow
            drwAll(0) = "(all)"
            drwAll(1) = -1
            dst.Rows.Add(drwAll)

            ' The ID = -1 clause keeps the added row, whose type code is empty and would fail the
            ' IN test.
            dvwData.RowFilter = "ResourceCategoryTypeCode IN ('CAT', 'RSO', 'RES') OR ID = " & -1

            Return dvwData

        Catch ex As Exception

            ErrorHandler(ex)

            ' On failure the combo is bound to Nothing and has no entries.
            Return Nothing

        End Try

    End Function

    Private Sub SetServiceOrderList()

        Try

            ' With no category chosen, fall back to -1 so the filter below shows all categories.
            If cboCategory.CheckValueSelected() = Constants.EMSIDNothing Then
                cboCategory.SelectedValue = -1
            End If

            If dvwServiceOrders Is Nothing Then

                Dim dac As DataAccessComponent
                Dim cmd As SqlParameterCollection

                dac = New DataAccessComponent

                cmd = dac.ParameterCollection()

                cmd.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                cmd.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

                dvwServiceOrders = dac.Retrieve("tellera_RES_Reservation_BookingDetails", "Date, [Service Start], Room", cmd)

            End If

            If cboCategory.SelectedValue = -1 Then
                dvwServiceOrders.RowFilter = "ResourceCategoryTypeCode IN ('CAT', 'RSO', 'RES')"
            Else
                ' For example, SelectedValue 12 gives "ResourceCategoryTypeCode IN ('CAT', 'RSO',
                ' 'RES') AND CategoryID = 12".
                dvwServiceOrders.RowFilter = "ResourceCategoryTypeCode IN ('CAT', 'RSO', 'RES') AND CategoryID = " & cboCategory.SelectedValue
            End If

            dgvServiceOrders.DataSource = dvwServiceOrders

            ' Counts the rows left after filtering, e.g. "Date (5)" when five bookings match.
            dgvServiceOrders.Columns(0).HeaderText = "Date (" & dgvServiceOrders.Rows.Count & ")"
            dgvServiceOrders.Columns(3).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvServiceOrders.Columns(4).HeaderText = TELLERASettings.RoomTitleSingular

            ' Auto-sizes columns only when the grid has no saved column layout, so a user's saved
            ' widths are kept.
            If dgvServiceOrders.ColumnsSaved = False Then
                dgvServiceOrders.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvServiceOrders.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvServiceOrders.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
