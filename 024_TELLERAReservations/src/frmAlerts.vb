' Shows the alerts attached to a group, bill-to group, reservation, booking and service order. The
' constructor stores the five ids and a show-all flag. On Load, FillForm calls the
' tellera_RES_Alerts procedure once: its first table is bound to the type grid and its second is
' kept in dvwAlerts. Each selection change in the grid runs SetNotes, which filters dvwAlerts to
' the selected type and writes the matching notes into txtNotes. OKCancel must be set before the
' form loads, and txtNotes is held to the text SetNotes last wrote by undoing any edit.
Imports System.Data.SqlClient

Public Class frmAlerts
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal intGroup As Integer, ByVal intBillToGroup As Integer, ByVal intReservation As Integer, ByVal intBooking As Integer, ByVal intServiceOrder As Integer)
        Me.New(intGroup, intBillToGroup, intReservation, intBooking, intServiceOrder, False)
    End Sub

    Public Sub New(ByVal intGroup As Integer, ByVal intBillToGroup As Integer, ByVal intReservation As Integer, ByVal intBooking As Integer, ByVal intServiceOrder As Integer, ByVal blnAll As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        intGroupID = intGroup
        intBillToGroupID = intBillToGroup
        intReservationID = intReservation
        intBookingID = intBooking
        intServiceOrderID = intServiceOrder
        blnShowAll = blnAll

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Declarations"

    Private intGroupID As Integer
    Private intBillToGroupID As Integer
    Private intReservationID As Integer
    Private intBookingID As Integer
    Private intServiceOrderID As Integer
    ''' <summary>
    ''' Holds the procedure's second result table; SetNotes only changes its RowFilter and never
    ''' reloads it.
    ''' </summary>
    Private dvwAlerts As New DataView
    ''' <summary>
    ''' Last text SetNotes placed in txtNotes, which txtNotes_TextChanged puts back after any edit.
    ''' </summary>
    Private strNotes As String
    Private blnOKCancel As Boolean
    Private blnShowAll As Boolean
#End Region

#Region "Internal Properties"

    ''' <summary>
    ''' Read only by FillForm during Load, so setting it after the form has loaded has no effect.
    ''' True shows btnOK, makes it the accept button and relabels btnClose as Cancel.
    ''' </summary>
    WriteOnly Property OKCancel() As Boolean
        Set(ByVal Value As Boolean)
            blnOKCancel = Value
        End Set
    End Property

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Both buttons share this handler and only close the form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmAlerts_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Selects the first row on the first activation only. The guard covers an empty result.
            Static blnActivated As Boolean
            If Not blnActivated AndAlso dgvTicklerType.Rows.Count > 0 Then
                dgvTicklerType.Rows(0).Selected = True
            End If
            blnActivated = True
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmAlerts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub dgvTicklerType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dgvTicklerType.SelectionChanged
        SetNotes()
    End Sub

    ''' <summary>
    ''' Not wired with Handles: SetNotes attaches it after filling the box, so any user edit is
    ''' undone by restoring strNotes and selecting all of it.
    ''' </summary>
    Private Sub txtNotes_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            txtNotes.Text = strNotes
            txtNotes.SelectAll()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillForm()
        Try
            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim sdc As SqlClient.SqlParameterCollection
            Dim dstMain As System.Data.DataSet
            Dim dvwFirst As New DataView

            sdc = dac.ParameterCollection
            sdc.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            sdc.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroupID
            sdc.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            sdc.Add("@BookingID", SqlDbType.Int).Value = intBookingID
            sdc.Add("@ServiceOrderID", SqlDbType.Int).Value = intServiceOrderID
            sdc.Add("@ShowAll", SqlDbType.Bit).Value = blnShowAll

            ' Table 0 lists the alert types shown in the grid; table 1 holds the notes that
            ' SetNotes filters later.
            dstMain = dac.RetrieveDataset("tellera_RES_Alerts", sdc)

            dvwFirst.Table = dstMain.Tables(0)
            ' Descending ParentTypeID groups types by parent kind before ordering them by
            ' description.
            dvwFirst.Sort = "ParentTypeID DESC, Description"

            dvwAlerts.Table = dstMain.Tables(1)

            dgvTicklerType.DataSource = dvwFirst
            ' Counts rows after binding, e.g. five types give the header "Comment Type (5)".
            dgvTicklerType.Columns(0).HeaderText = "Comment Type (" & dgvTicklerType.Rows.Count & ")"
            ' Auto-sizes the first column only when ColumnsSaved is false.
            If Not dgvTicklerType.ColumnsSaved Then dgvTicklerType.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' The tables stay referenced by dvwFirst and dvwAlerts after the dataset and data
            ' access object are released.
            dstMain.Dispose()
            dstMain = Nothing
            dac.Dispose()
            sdc = Nothing

            If blnOKCancel Then
                btnOK.Visible = True
                Me.AcceptButton = btnOK
                btnClose.Text = "&Cancel"
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetNotes()
        Try
            ' Detached first so the text assignments below do not fire the revert handler, and
            ' reattached only once strNotes matches the new text.
            RemoveHandler txtNotes.TextChanged, AddressOf txtNotes_TextChanged
            strNotes = String.Empty
            If dgvTicklerType.RowSelected Is Nothing Then
                txtNotes.Text = String.Empty
            Else
                ' Cell 3 holds the alert type and cell 2 the tickler type id; the alert type
                ' decides which parent kind and id the notes must match.
                Select Case CType(dgvTicklerType.RowSelected.Cells(3).Value, TELLERA.Common.Constants.AlertType)
                    Case TELLERA.Common.Constants.AlertType.Billing
                        ' Billing alerts use the Group parent type with intBillToGroupID rather
                        ' than intGroupID.
                        dvwAlerts.RowFilter = "ParentTypeID = " & TELLERA.Common.Constants.ParentTypes.Group & " AND ParentID = " & intBillToGroupID & " AND TicklerTypeID = " & dgvTicklerType.RowSelected.Cells(2).Value
                    Case TELLERA.Common.Constants.AlertType.Group
                        dvwAlerts.RowFilter = "ParentTypeID = " & TELLERA.Common.Constants.ParentTypes.Group & " AND ParentID = " & intGroupID & " AND TicklerTypeID = " & dgvTicklerType.RowSelected.Cells(2).Value
                    Case TELLERA.Common.Constants.AlertType.Reservation
                        dvwAlerts.RowFilter = "ParentTypeID = " & TELLERA.Common.Constants.ParentTypes.Reservation & " AND ParentID = " & intReservationID & " AND TicklerTypeID = " & dgvTicklerType.RowSelected.Cells(2).Value
                    Case TELLERA.Common.Constants.AlertType.Booking
                        If blnShowAll Then
                            ' With show-all, the parent id comes from the selected row's ParentID
                            ' column instead of intBookingID.
                            dvwAlerts.RowFilter = "ParentTypeID = " & TELLERA.Common.Constants.ParentTypes.Booking & " AND ParentID = " & dgvTicklerType.RowSelected.Cells("ParentID").Value & " AND TicklerTypeID = " & dgvTicklerType.RowSelected.Cells(2).Value
                        Else
                            dvwAlerts.RowFilter = "ParentTypeID = " & TELLERA.Common.Constants.ParentTypes.Booking & " AND ParentID = " & intBookingID & " AND TicklerTypeID = " & dgvTicklerType.RowSelected.Cells(2).Value
                        End If
                    Case TELLERA.Common.Constants.AlertType.ServiceOrder
                        If blnShowAll Then
                            ' Same as the booking case: show-all takes the id from the row's
                            ' ParentID column instead of intServiceOrderID.
                            dvwAlerts.RowFilter = "ParentTypeID = " & TELLERA.Common.Constants.ParentTypes.ServiceOrder & " AND ParentID = " & dgvTicklerType.RowSelected.Cells("ParentID").Value & " AND TicklerTypeID = " & dgvTicklerType.RowSelected.Cells(2).Value
                        Else
                            dvwAlerts.RowFilter = "ParentTypeID = " & TELLERA.Common.Constants.ParentTypes.ServiceOrder & " AND ParentID = " & intServiceOrderID & " AND TicklerTypeID = " & dgvTicklerType.RowSelected.Cells(2).Value
                        End If
                End Select

                If dvwAlerts.Count = 0 Then
                    txtNotes.Text = String.Empty
                Else
                    txtNotes.Text = String.Empty
                    ' Each note is followed by a blank line, e.g. notes A and B give "A", blank,
                    ' "B", blank.
                    For Each drvNote As DataRowView In dvwAlerts
                        txtNotes.Text &= drvNote("Notes") & vbCrLf & vbCrLf
                    Next
                End If
            End If
            ' Saved even when empty, so typing into an empty box is reverted too.
            strNotes = txtNotes.Text
            AddHandler txtNotes.TextChanged, AddressOf txtNotes_TextChanged
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
