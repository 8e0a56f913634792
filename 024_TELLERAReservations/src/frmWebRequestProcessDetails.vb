Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmWebRequestProcessDetails
    Inherits TELLERA.Common.BaseObjects.GenericForm
#Region "Variables"
    ''' <summary>
    ''' The web request being edited. Its ServiceOrders and ServiceOrderDetails views are refiltered
    ''' by several methods, so each method sets the RowFilter it needs before reading them.
    ''' </summary>
    Private objCurrentWebRequest As WebRequest
    ''' <summary>
    ''' When True, OpenNavigator opens no navigator if the form closes with a Cancel result.
    ''' </summary>
    Private blnProcessServicesOnly As Boolean
    ''' <summary>
    ''' Lists the bookings the user unchecked, one row per pair of service order ID and booking ID.
    ''' FillForm creates it, so it is Nothing until the form has loaded.
    ''' </summary>
    Private dvwUnselectedBookings As DataView
    ''' <summary>
    ''' While False, code can set booking checkboxes without the CheckChanged handler adding or
    ''' deleting rows in dvwUnselectedBookings.
    ''' </summary>
    Private blnFireCheckEvent As Boolean = True
    ''' <summary>
    ''' The same table behind the ServiceOrderDetails view. It is declared WithEvents so that edits
    ''' to resource rows restart the message timer.
    ''' </summary>
    Private WithEvents dtbResources As DataTable
    ''' <summary>
    ''' Service order IDs whose booking grid had no checked booking the last time SetMessage ran.
    ''' ProcessWebRequestDetails marks every order listed here as not to be processed.
    ''' </summary>
    Private aintNoBookings As New ArrayList
#End Region
#Region "Constructor"
    ''' <summary>
    ''' Only stores the request. The grids are filled later, in the Load handler.
    ''' </summary>
    Public Sub New(ByVal objWebRequest As WebRequest)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        objCurrentWebRequest = objWebRequest
    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' Read only by OpenNavigator, when the form closes.
    ''' </summary>
    Public WriteOnly Property ProcessServicesOnly() As Boolean
        Set(ByVal Value As Boolean)
            blnProcessServicesOnly = Value
        End Set
    End Property
#End Region

#Region "Form Events"
    Private Sub frmWebRequestProcessDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnSelectAllBookings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectAllBookings.Click
        SelectAllBookings(True)
    End Sub
    Private Sub btnUnselectAllBookings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnselectAllBookings.Click
        SelectAllBookings(False)
    End Sub
    Private Sub dgvCategories_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCategories.Click
        SetServiceOrderDetails()
    End Sub
    ''' <summary>
    ''' Every close passes through OpenNavigator, which uses DialogResult and ProcessServicesOnly to
    ''' decide whether the navigator opens.
    ''' </summary>
    Private Sub frmWebRequestProcessDetails_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        OpenNavigator()
    End Sub
    Private Sub btnSelectAllResources_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAllResources.Click
        SelectAllResources(True)
    End Sub

    Private Sub btnUnselectAllResources_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAllResources.Click
        SelectAllResources(False)
    End Sub
    Private Sub txtNotes_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotes.Leave
        Try
            ' Notes for a category whose type is "NOT" are kept on the first row of the details
            ' view. SetServiceOrderDetails has already filtered that view to the selected order
            ' before it shows this text box.
            objCurrentWebRequest.ServiceOrderDetails(0).Item("Notes") = txtNotes.Text
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps dvwUnselectedBookings in step with the checkboxes: checking a booking removes its pair
    ''' for the selected order, and unchecking adds one. Column 3 of the category row is the order
    ''' ID, as its comparison with WebRequestServiceOrderID shows.
    ''' </summary>
    Private Sub dgvBookings_CheckChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean) Handles dgvBookings.CheckChanged
        Try
            If blnFireCheckEvent Then
                If blnChecked Then
                    ' Narrows the view to the one pair, so Item(0) is the row to delete. For
                    ' example, order 12 and booking 340 give "WebRequestServiceOrderID = 12 AND
                    ' BookingID = 340".
                    dvwUnselectedBookings.RowFilter = "WebRequestServiceOrderID = " & dgvCategories.RowSelected.Cells(3).Value & " AND BookingID = " & dgvBookings.Rows(e.RowIndex).Cells("ID").Value
                    If dvwUnselectedBookings.Count > 0 Then
                        dvwUnselectedBookings.Item(0).Delete()
                    End If
                Else
                    Dim objRow As DataRow = dvwUnselectedBookings.Table.NewRow
                    objRow("WebRequestServiceOrderID") = dgvCategories.RowSelected.Cells(3).Value
                    objRow("BookingID") = dgvBookings.Rows(e.RowIndex).Cells("ID").Value
                    dvwUnselectedBookings.Table.Rows.Add(objRow)
                End If
            End If

            ' SetMessage runs on the next timer tick, after this handler has returned, not inside
            ' it.
            tmrSetMessage.Enabled = True
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    Private Sub tmrSetMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSetMessage.Tick
        ' Disabling the timer first makes it one-shot. Any number of changes made before a tick
        ' collapse into a single SetMessage call.
        tmrSetMessage.Enabled = False
        SetMessage()
    End Sub
    Private Sub dtbResources_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles dtbResources.RowChanging
        tmrSetMessage.Enabled = True
    End Sub
    Private Sub dtbResources_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles dtbResources.ColumnChanging
        tmrSetMessage.Enabled = True
    End Sub
    Private Sub grdResources_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetMessage()
    End Sub
    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        ProcessWebRequestDetails()
    End Sub
    Private Sub dgvResources_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvResources.SelectionChanged
        Try
            ' Resource notes are shown only when exactly one resource row is selected. Nz turns a
            ' null Notes value into an empty string.
            If dgvResources.SelectedRows.Count = 1 Then
                lblResourceNotes.Visible = True
                txtResourceNotes.Visible = True

                txtResourceNotes.Text = Nz(Me.dgvResources.RowSelected.Cells("Notes").Value, String.Empty)
            Else
                lblResourceNotes.Visible = False
                txtResourceNotes.Visible = False
            End If
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
#End Region

#Region "Methods"
    Private Sub FillForm()
        Try

            dgvResources.ReadOnly = False
            dgvResources.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvResources.StandardTab = False

            AddSpellCheckControls(txtNotes)

            ' A fresh, empty table is built on each load, so unchecked bookings are not remembered
            ' between openings of the form.
            Dim dtbUnselectedBookings As New DataTable("Data")
            dtbUnselectedBookings.Columns.Add("WebRequestServiceOrderID", Type.GetType("System.Int32"))
            dtbUnselectedBookings.Columns.Add("BookingID", Type.GetType("System.Int32"))
            dvwUnselectedBookings = New DataView
            dvwUnselectedBookings.Table = dtbUnselectedBookings

            ' Only orders not yet processed are listed. ProcessWebRequestDetails restores this
            ' filter if processing fails.
            objCurrentWebRequest.ServiceOrders.RowFilter = "Processed Is Null"
            dgvCategories.DataSource = objCurrentWebRequest.ServiceOrders
            ' The header shows how many unprocessed orders were bound, for example "Categories
            ' (3)".
            dgvCategories.Columns(0).HeaderText = "Categories (" & dgvCategories.Rows.Count & ")"

            dgvBookings.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = Variables.TELLERAUser.FormatTime

            ' Assigning the field hooks the WithEvents handlers to the details table.
            dtbResources = objCurrentWebRequest.ServiceOrderDetails.Table

            Me.BringToFront()
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the right-hand side for the selected category: either a notes box or the resource
    ''' grid, then the booking grid with its checkboxes restored from dvwUnselectedBookings, then
    ''' the message.
    ''' </summary>
    Private Sub SetServiceOrderDetails()
        Dim ParameterCollection As SqlClient.SqlParameterCollection

        Try
            ' With no category selected, both grids are unbound and the notes box is hidden.
            If dgvCategories.RowSelected Is Nothing Then
                dgvResources.DataSource = Nothing
                pnlResources.Visible = True
                txtNotes.Visible = False
                dgvBookings.DataSource = Nothing
                dgvResources.ClearSelection()
            Else
                ' Restricts the details view to the selected order. Both the resource grid and the
                ' notes box rely on this filter.
                objCurrentWebRequest.ServiceOrderDetails.RowFilter = "WebRequestServiceOrderID = " & dgvCategories.RowSelected.Cells(3).Value

                Dim objDA As New DataAccessComponent
                ' A category whose column 4 holds "NOT" uses free-text notes in place of a
                ' resource grid. ProcessWebRequestDetails treats the matching type code the same
                ' way.
                If dgvCategories.RowSelected.Cells(4).Value = "NOT" Then
                    txtNotes.Text = Nz(objCurrentWebRequest.ServiceOrderDetails(0).Item("Notes"), String.Empty)
                    pnlResources.Visible = False
                    btnSelectAllResources.Visible = False
                    btnUnselectAllResources.Visible = False
                    txtNotes.Visible = True
                Else
                    dgvResources.DataSource = objCurrentWebRequest.ServiceOrderDetails
                    pnlResources.Visible = True
                    btnSelectAllResources.Visible = True
                    btnUnselectAllResources.Visible = True
                    txtNotes.Visible = False
                    ' The first two resource columns stay read-only; the remaining columns can be
                    ' edited, since FillForm cleared the grid's ReadOnly.
                    dgvResources.Columns(0).ReadOnly = True
                    dgvResources.Columns(1).ReadOnly = True
                    dgvResources.ClearSelection()
                End If

                ParameterCollection = objDA.ParameterCollection()

                ' Bookings are fetched for this reservation, user and the category in column 5,
                ' sorted by date, start and room. Only rows with room and status access where
                ' adding is allowed are kept.
                ParameterCollection.Add("@ReservationID", SqlDbType.Int).Value = objCurrentWebRequest.ReservationID
                ParameterCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                ParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = dgvCategories.RowSelected.Cells(5).Value
                dgvBookings.DataSource = objDA.Retrieve("tellera_RES_NavigatorTools_Bookings", "Date, Start, Room", "RoomAccess <> 0 AND StatusAccess <> 0 AND AllowAdd <> 0", ParameterCollection)

                ' Every booking starts checked, and then the ones recorded as unchecked for this
                ' order are cleared. The check event is suppressed meanwhile so these assignments
                ' do not rewrite the list they are read from.
                blnFireCheckEvent = False
                For Each objRow As DataGridViewRow In dgvBookings.Rows
                    objRow.Cells.Item(0).Value = True
                Next
                dvwUnselectedBookings.RowFilter = "WebRequestServiceOrderID = " & dgvCategories.RowSelected.Cells(3).Value
                If dvwUnselectedBookings.Count > 0 Then
                    For Each objUnselectedBRow As DataRowView In dvwUnselectedBookings
                        For Each objGridRow As DataGridViewRow In dgvBookings.Rows
                            ' Column 10 of the booking grid is compared with the stored BookingID.
                            If objGridRow.Cells.Item(10).Value = objUnselectedBRow.Item("BookingID") Then
                                objGridRow.Cells.Item(0).Value = False
                            End If
                        Next
                    Next
                End If
                blnFireCheckEvent = True
            End If

            SetMessage()

        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the summary for the selected category and records whether it has any checked booking.
    ''' Resources count as selected if any row in the resource grid has a non-zero Selected value.
    ''' When the grid is hidden, as for "NOT" categories, they always count as selected.
    ''' </summary>
    Private Sub SetMessage()
        Try
            Dim intCounter As Integer

            Dim blnNoResourcesSelected As Boolean = True
            Dim objRow As DataRowView
            If dgvCategories.RowSelected Is Nothing Then
                lblMessage.Visible = False
            Else
                If dgvResources.Visible Then
                    For Each objRow In dgvResources.DataSource
                        If objRow.Item("Selected") <> 0 Then
                            blnNoResourcesSelected = False
                            Exit For
                        End If
                    Next
                Else
                    blnNoResourcesSelected = False
                End If
                Dim objGridRow As DataGridViewRow
                For Each objGridRow In dgvBookings.Rows
                    If objGridRow.Cells(0).Value = True Then
                        intCounter = intCounter + 1
                    End If
                Next
                ' For example, 5 bookings with 3 checked gives intCounter 3. That is not all of
                ' them, so the message says the service goes only to the selected bookings. With 0
                ' bookings and 0 checked, the "No Bookings selected" branch is taken first.
                Dim blnAllSelected As Boolean = intCounter = dgvBookings.Rows.Count

                If blnNoResourcesSelected Then
                    lblMessage.Text = "Service will NOT be added to ANY Bookings" & vbCrLf & "No Resources selected"
                ElseIf intCounter = 0 Then
                    lblMessage.Text = "Service will NOT be added to ANY Bookings" & vbCrLf & "No Bookings selected"
                ElseIf blnAllSelected Then
                    lblMessage.Text = "Service will be added to ALL Bookings"
                Else
                    lblMessage.Text = "Service will be added ONLY to selected Bookings"
                End If
                ' This list depends only on checked bookings, not on resources.
                ' ProcessWebRequestDetails checks resources separately.
                If intCounter = 0 Then
                    If Not aintNoBookings.Contains(dgvCategories.RowSelected.Cells(3).Value) Then
                        aintNoBookings.Add(dgvCategories.RowSelected.Cells(3).Value)
                    End If
                Else
                    If aintNoBookings.Contains(dgvCategories.RowSelected.Cells(3).Value) Then
                        aintNoBookings.Remove(dgvCategories.RowSelected.Cells(3).Value)
                    End If
                End If
                lblMessage.Visible = True
            End If
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the navigator for the reservation unless both ProcessServicesOnly is set and the form
    ''' was cancelled. The navigator is parented to this form's MDI parent, or, when this form is
    ''' modal, to its owner.
    ''' </summary>
    Private Sub OpenNavigator()
        Try
            If Not blnProcessServicesOnly OrElse Me.DialogResult <> System.Windows.Forms.DialogResult.Cancel Then
                Dim objNavigator As New frmNavigator(objCurrentWebRequest.ReservationID)
                If Not Me.Modal Then
                    objNavigator.MdiParent = Me.MdiParent
                ElseIf Me.Owner IsNot Nothing Then
                    objNavigator.MdiParent = Me.Owner
                End If
                objNavigator.Show()

                If objNavigator IsNot Nothing AndAlso objNavigator.MdiParent IsNot Nothing Then
                    ' DirectCast requires the MDI parent to be a BaseForm, so that it can bring
                    ' the new navigator forward.
                    DirectCast(objNavigator.MdiParent, TELLERA.Common.BaseObjects.BaseForm).ActivateForm(objNavigator)
                End If
                If Variables.TELLERASettings.CheckResourceInventory Then
                    ' Runs only when the resource-inventory setting is on.
                    PrintResourceInventoryConflicts(Me, objCurrentWebRequest.ReservationID, True)
                End If
            End If
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    ''' <summary>
    ''' Sets Selected to 1 or 0 on every row the resource grid currently shows, which is only the
    ''' selected order's details. The changes are committed, and the right side is then rebuilt so
    ''' the message reflects them.
    ''' </summary>
    Private Sub SelectAllResources(ByVal blnSelect As Boolean)
        Dim objDV As DataView

        Try
            objDV = dgvResources.DataSource
            For Each objRowView As DataRowView In objDV
                If blnSelect Then
                    objRowView.Item("Selected") = 1
                Else
                    objRowView.Item("Selected") = 0
                End If
            Next
            objDV.Table.AcceptChanges()

            ' Rebinding also rechecks the bookings from dvwUnselectedBookings, so the booking
            ' checkboxes come out as they were stored.
            SetServiceOrderDetails()
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    ''' <summary>
    ''' Sets every booking checkbox to the same value and then recomputes the message, which updates
    ''' aintNoBookings.
    ''' </summary>
    Private Sub SelectAllBookings(ByVal blnSelect As Boolean)
        Try
            For Each objRow As DataGridViewRow In dgvBookings.Rows
                objRow.Cells.Item(0).Value = blnSelect
            Next
            SetMessage()
        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub
    ''' <summary>
    ''' Works in two passes. The first marks each listed order with a Process flag. The second
    ''' gathers the flagged orders, the selected details and all unchecked bookings into three XML
    ''' strings, which one stored procedure call sends.
    ''' </summary>
    Private Sub ProcessWebRequestDetails()
        Dim objDA As DataAccessComponent
        Dim ParameterCollection As SqlClient.SqlParameterCollection
        Dim blnProcess As Boolean
        Dim objWebRequestXml As System.Data.DataSet
        Dim objWebRequestDetailsXml As System.Data.DataSet
        Dim objExcludedBookingsXml As System.Data.DataSet

        Try
            objDA = New DataAccessComponent
            ParameterCollection = objDA.ParameterCollection
            blnProcess = True
            Cursor.Current = Cursors.WaitCursor
            For Each objServiceOrderRow As DataRowView In objCurrentWebRequest.ServiceOrders
                ' An order other than "NOT" is skipped when none of its details is selected. Any
                ' order is skipped when its bookings were all unchecked.
                blnProcess = True
                If Not objServiceOrderRow.Item("ResourceCategoryTypeCode") = "NOT" Then
                    objCurrentWebRequest.ServiceOrderDetails.RowFilter = "WebRequestServiceOrderID = " & objServiceOrderRow.Item("ID") & " AND Selected <> 0"
                    If objCurrentWebRequest.ServiceOrderDetails.Count = 0 Then
                        blnProcess = False
                    End If
                End If
                If blnProcess Then
                    If aintNoBookings.Contains(objServiceOrderRow.Item("ID")) Then
                        blnProcess = False
                    End If
                End If
                ' CType(True, Integer) is -1 in Visual Basic, and the "Process <> 0" filter below
                ' still matches it.
                objServiceOrderRow.Item("Process") = CType(blnProcess, Integer)
            Next
            objWebRequestXml = New System.Data.DataSet("WebRequestServiceOrders")
            objWebRequestXml.Tables.Add("Data")
            objWebRequestXml.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

            objWebRequestDetailsXml = New System.Data.DataSet("WebRequestServiceOrderDetails")
            objWebRequestDetailsXml.Tables.Add("Data")
            objWebRequestDetailsXml.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            objWebRequestDetailsXml.Tables("Data").Columns.Add("WebRequestServiceOrderID", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            objWebRequestDetailsXml.Tables("Data").Columns.Add("Quantity", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

            objExcludedBookingsXml = New System.Data.DataSet("ExcludedBookings")
            objExcludedBookingsXml.Tables.Add("Data")
            objExcludedBookingsXml.Tables("Data").Columns.Add("WebRequestServiceOrderID", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            objExcludedBookingsXml.Tables("Data").Columns.Add("BookingID", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            Dim objRow As DataRow

            ' This replaces the "Processed Is Null" filter. The Catch block puts it back if
            ' anything fails.
            objCurrentWebRequest.ServiceOrders.RowFilter = "Process <> 0"
            For Each objServiceOrderRowView As DataRowView In objCurrentWebRequest.ServiceOrders
                objRow = objWebRequestXml.Tables("Data").NewRow
                objRow.Item("ID") = objServiceOrderRowView.Item("ID")
                objWebRequestXml.Tables("Data").Rows.Add(objRow)
            Next
            ' Every selected detail row goes out, whether or not its order was flagged for
            ' processing.
            objCurrentWebRequest.ServiceOrderDetails.RowFilter = "Selected <> 0"
            For Each objServiceDetailRow As DataRowView In objCurrentWebRequest.ServiceOrderDetails
                objRow = objWebRequestDetailsXml.Tables("Data").NewRow
                objRow.Item("ID") = objServiceDetailRow.Item("ID")
                objRow.Item("WebRequestServiceOrderID") = objServiceDetailRow.Item("WebRequestServiceOrderID")
                objRow.Item("Quantity") = objServiceDetailRow.Item("Quantity")
                objWebRequestDetailsXml.Tables("Data").Rows.Add(objRow)
            Next

            ' Clearing the filter sends the unchecked bookings of all orders, not only the order
            ' last shown.
            dvwUnselectedBookings.RowFilter = String.Empty
            For Each objExcludedBookingsRow As DataRowView In dvwUnselectedBookings
                objRow = objExcludedBookingsXml.Tables("Data").NewRow
                objRow.Item("WebRequestServiceOrderID") = objExcludedBookingsRow.Item("WebRequestServiceOrderID")
                objRow.Item("BookingID") = objExcludedBookingsRow.Item("BookingID")
                objExcludedBookingsXml.Tables("Data").Rows.Add(objRow)
            Next

            ParameterCollection.Add("@WebRequestID", SqlDbType.Int).Value = objCurrentWebRequest.ID
            ' Because the columns are mapped as attributes, GetXml yields one element per row, for
            ' example <WebRequestServiceOrders><Data ID="12" /></WebRequestServiceOrders>.
            ParameterCollection.Add("@WebRequestServiceOrderIDs", SqlDbType.NVarChar).Value = objWebRequestXml.GetXml
            ParameterCollection.Add("@WebRequestServiceOrderDetails", SqlDbType.NVarChar).Value = objWebRequestDetailsXml.GetXml
            ParameterCollection.Add("@ExcludedBookings", SqlDbType.NVarChar).Value = objExcludedBookingsXml.GetXml
            ParameterCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            ParameterCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            objDA.Execute("tellera_RES_WebRequest_ProcessDetails", ParameterCollection)
            objDA.Dispose()
            objDA = Nothing
            ParameterCollection = Nothing
            objWebRequestXml.Dispose()
            objWebRequestXml = Nothing
            objWebRequestDetailsXml.Dispose()
            objWebRequestDetailsXml = Nothing
            objExcludedBookingsXml.Dispose()
            objExcludedBookingsXml = Nothing

            ' Setting OK before closing makes the Closing handler open the navigator even when
            ' ProcessServicesOnly is set.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch excError As Exception
            ErrorHandler(excError)
            ' Restores the list of unprocessed orders and redraws the right side, because the
            ' passes above left both views refiltered.
            objCurrentWebRequest.ServiceOrders.RowFilter = "Processed Is Null"
            SetServiceOrderDetails()
        Finally
            ' The wait cursor is cleared whether processing succeeded or failed.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region
End Class
