' Implements the reservation wizard's entry points and its "add bookings to an existing
' reservation" step. Each constructor prepares the form for one starting point: an existing
' reservation, a booking label, a web request, or a group and contact. HostLocations turns the
' current room selection into a sorted list for the video-conference host dropdown. AddBookings
' checks the add-bookings fields and turns the selected rooms, dates and features into XML
' parameters for one stored procedure call. It then counts the reservation's bookings again,
' closes the form and reports bookings lost to conflicts. The event handlers drive wizard
' navigation, keep Next enabled only for a valid panel, and check numeric input.
Imports TELLERA.Reservations.Constants
Imports DevExpress.XtraEditors
Imports System.Net
Imports System.Net.Mail
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Extensions

Partial Public Class frmReservationWizard
    Inherits GenericForm

    ''' <summary>
    ''' Used to add bookings to an existing reservation. intBookings is the reservation's booking
    ''' count before anything is added, and AddBookings later compares the new count against it. The
    ''' VC host panel is shown only when VC settings are passed in.
    ''' </summary>
    Public Sub New(ByVal intID As Integer, ByVal strEventName As String, ByVal intStatusID As Integer, ByVal intEventTypeID As Integer, ByVal intBookings As Integer, ByVal vcSettings As ReservationWizardAddVCBookings)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        intExistingReservationID = intID
        intReservationStatusID = intStatusID
        intReservationEventTypeID = intEventTypeID
        txtAddBookingsEventName.Text = strEventName
        intExistingBookingCount = intBookings
        vcAddBookingSettings = vcSettings
        pnlVCHost.Visible = vcAddBookingSettings IsNot Nothing
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lbl As Common.Controls.BookEventLabel)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        lblBooking = lbl

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' SetPanel3MainData runs after InitializeComponent so that it works with controls that already
    ''' exist. Keeping objWebRequest set also makes the Closing handler tell the MDI parent to
    ''' resume processing web requests.
    ''' </summary>
    Public Sub New(ByRef objRequest As WebRequest)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        objWebRequest = objRequest
        SetPanel3MainData()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Passes 0 as the third argument of the three-argument overload.
    ''' </summary>
    Public Sub New(objGroup As Group, intContactID As Integer)
        Me.New(objGroup, intContactID, 0)
    End Sub

#Region " Pam Recurrency Variables "
    Private PamRecurrencyStartDate As Date = #12:00:00 AM#
    Private PamRecurrencyEndDate As Date = #12:00:00 AM#

#End Region

    ''' <summary>
    ''' The "(none)" row with ID 0 is always present, so the host can be left unset. Candidate rooms
    ''' come from the active search mode. In Standard the grid rows are rooms keyed by ID. In Best
    ''' Fit only rows with a nonzero RoomID count. Specific Room contributes the one chosen room.
    ''' arClients stops a room from being listed twice.
    ''' </summary>
    Private Function HostLocations(Optional ByVal addToExisting As Boolean = False) As DataView

        Dim arClients As New List(Of Integer)
        Dim clientList As New List(Of HostLocation)
        Dim dtRooms As New DataTable("Data")
        dtRooms.Columns.Add("Description", Type.GetType("System.String"))
        dtRooms.Columns.Add("ID", Type.GetType("System.Int32"))
        Dim hostRow As DataRow = dtRooms.NewRow
        hostRow("Description") = "(none)"
        hostRow("ID") = 0
        dtRooms.Rows.Add(hostRow)

        If rdoStandard.Checked Then
            For Each dgvrSelectedRow As DataGridViewRow In dgvSelected.Rows
                If Not arClients.Contains(CInt(dgvrSelectedRow.Cells.Item("ID").Value)) Then
                    arClients.Add(CInt(dgvrSelectedRow.Cells.Item("ID").Value))
                    clientList.Add(New HostLocation() With {.ID = CInt(dgvrSelectedRow.Cells.Item("ID").Value), _
                                                           .Description = CStr(dgvrSelectedRow.Cells.Item("BuildingDescription").Value & " - " & dgvrSelectedRow.Cells.Item("Room").Value)})
                End If
            Next
        ElseIf rdoBestFit.Checked Then
            For Each dgvrSelectedRow As DataGridViewRow In dgvSelected.Rows
                ' Nz turns a null RoomID into 0, so Best Fit rows with no assigned room are
                ' skipped rather than failing in CInt.
                If Not Nz(dgvrSelectedRow.Cells.Item("RoomID").Value, 0) = 0 AndAlso _
                    Not arClients.Contains(CInt(dgvrSelectedRow.Cells.Item("RoomID").Value)) Then
                    arClients.Add(CInt(dgvrSelectedRow.Cells.Item("RoomID").Value))
                    clientList.Add(New HostLocation() With {.ID = CInt(dgvrSelectedRow.Cells.Item("RoomID").Value), _
                                                           .Description = dgvrSelectedRow.Cells.Item("Room").Value.ToString.TrimStart("("c).TrimEnd(")"c)})
                End If
            Next
        ElseIf rdoSpecificRoom.Checked Then
            If Not arClients.Contains(intSpecificRoomID) Then
                arClients.Add(intSpecificRoomID)
                clientList.Add(New HostLocation() With {.ID = intSpecificRoomID, _
                                                       .Description = cboBuilding.Text + " - " + txtRoomDescription.Text})
            End If
        End If

        For Each host As HostLocation In clientList
            If vcAddBookingSettings IsNot Nothing AndAlso vcAddBookingSettings.VCRooms IsNot Nothing Then
                For Each vcr In vcAddBookingSettings.VCRooms
                    If vcr.RoomID = host.ID Then
                    End If
                Next
            End If
            hostRow = dtRooms.NewRow
            hostRow("Description") = host.Description
            hostRow("ID") = host.ID
            dtRooms.Rows.Add(hostRow)
        Next

        'add the VC rooms to the host dropdown so users can edit them for this booking
        If addToExisting AndAlso vcAddBookingSettings IsNot Nothing AndAlso vcAddBookingSettings.VCRooms.Count > 0 Then
            For Each vcr In vcAddBookingSettings.VCRooms
                hostRow = dtRooms.NewRow
                hostRow("Description") = vcr.Description
                hostRow("ID") = vcr.RoomID
                dtRooms.Rows.Add(hostRow)
            Next
        End If

        HostLocations = New DataView(dtRooms)
        ' Sorting by Description places the "(none)" row among the rooms in text order instead of
        ' pinning it to the top.
        HostLocations.Sort = "Description"

    End Function


    Private Sub AddBookings()
        Try
            ' On failed validation the navigation buttons are turned back on and focus moves to
            ' the field named in strSelectedFieldName. Nothing is sent to the database.
            If Not ValidateFieldsAddBookings() Then
                btnNext.Enabled = True
                btnPrevious.Enabled = True
                Common.BaseObjects.Functions.SelectField(Me, strSelectedFieldName)
                Exit Sub
            End If

            Dim objDataAccess As New Common.DataAccessComponent(True)
            Dim parmCol As SqlClient.SqlParameterCollection
            parmCol = objDataAccess.ParameterCollection()

            Dim strDateList As String = String.Empty
            Dim strRoomList As String
            Dim strRoomDateList As String
            Dim dsRooms As New DataSet("Rooms")

            Dim row As DataRow
            Dim bookingDate As DateTime

            'get all the parameters from the panel
            Dim dvrSelectedRow As DataRowView = CType(cboStatus.SelectedItem, DataRowView)
            Dim newStartTime As DateTime = timStartTime.TimeSelected
            Dim newEndTime As DateTime = timEndTime.TimeSelected

            Dim selectedSearchMethod As Common.Constants.SearchMethod
            If rdoStandard.Checked Then
                selectedSearchMethod = Common.Constants.SearchMethod.Standard
            ElseIf rdoBestFit.Checked Then
                selectedSearchMethod = Common.Constants.SearchMethod.BestFit
            ElseIf rdoSpecificRoom.Checked Then
                selectedSearchMethod = Common.Constants.SearchMethod.SpecificRoom
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Make sure the end time is after the start time, in case the end date has been changed
            If newEndTime < newStartTime Then
                ' An end time earlier than the start time is read as crossing midnight. For
                ' example, 22:00 to 01:00 becomes 22:00 to 01:00 on the next day.
                newEndTime = DateAdd(DateInterval.Day, 1, newEndTime)
            End If

            If rdoBestFit.Checked Then
                ' Best Fit sends dsRoomDates directly. Each Date is rewritten in place as a
                ' month/day/year string, and the Room column is dropped, so the XML carries only
                ' the remaining columns. Because this changes the shared dataset, it is disposed
                ' at the end.
                For Each row In dsRoomDates.Tables(0).Rows
                    bookingDate = CType(row("Date"), DateTime)
                    row("Date") = Month(bookingDate) & "/" & DateAndTime.Day(bookingDate) & "/" & Year(bookingDate)
                Next
                dsRoomDates.Tables(0).Columns.Remove("Room")
                strRoomDateList = dsRoomDates.GetXml
                parmCol.Add("@RoomDateList", SqlDbType.NVarChar).Value = strRoomDateList
            Else
                'build a dataset of the selected rooms
                dsRooms.Tables.Add("Data")
                ' Mapping RoomID as an attribute makes GetXml emit rows such as <Data RoomID="5"
                ' /> inside a Rooms root element.
                dsRooms.Tables("Data").Columns.Add("RoomID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                If rdoStandard.Checked Then
                    strDateList = dsDates.GetXml
                    ' In Standard mode dgvSelected holds rooms, and dsDates already holds the
                    ' chosen dates.
                    For Each dgvr As DataGridViewRow In dgvSelected.Rows
                        row = dsRooms.Tables(0).NewRow()
                        row("RoomID") = dgvr.Cells.Item("ID").Value
                        dsRooms.Tables(0).Rows.Add(row)
                    Next
                End If

                'build data set of selected dates and add selected room to dataset list
                If rdoSpecificRoom.Checked Then
                    ' In Specific Room mode dgvSelected holds dates in its first cell instead.
                    ' dsDates is rebuilt from it, and only intSpecificRoomID goes into the room
                    ' list.
                    dsDates.Clear()
                    For Each dgvr As DataGridViewRow In dgvSelected.Rows
                        bookingDate = (CType(dgvr.Cells(0).Value, DateTime))
                        row = dsDates.Tables(0).NewRow()
                        row("Date") = Month(bookingDate) & "/" & DateAndTime.Day(bookingDate) & "/" & Year(bookingDate)
                        dsDates.Tables(0).Rows.Add(row)
                    Next
                    strDateList = dsDates.GetXml
                    row = dsRooms.Tables(0).NewRow()
                    row("RoomID") = intSpecificRoomID
                    dsRooms.Tables(0).Rows.Add(row)
                End If
                strRoomList = dsRooms.GetXml

                'Create the parameters to add to stored procedures
                parmCol.Add("@DateList", SqlDbType.NVarChar).Value = strDateList
                parmCol.Add("@RoomList", SqlDbType.NVarChar).Value = strRoomList
            End If

            If rdoStandard.Checked Then
                parmCol.Add("@Mode", SqlDbType.Int).Value = Common.Constants.SearchMethod.Standard
            ElseIf rdoBestFit.Checked Then
                parmCol.Add("@Mode", SqlDbType.Int).Value = Common.Constants.SearchMethod.BestFit
            ElseIf rdoSpecificRoom.Checked Then
                parmCol.Add("@Mode", SqlDbType.Int).Value = Common.Constants.SearchMethod.SpecificRoom
            End If
            parmCol.Add("@ReservationID", SqlDbType.Int).Value = intExistingReservationID
            parmCol.Add("@EventName", SqlDbType.NVarChar).Value = txtAddBookingsEventName.Text
            parmCol.Add("@EventTypeID", SqlDbType.Int).Value = cboAddBookingsEventType.CheckValueSelected()
            parmCol.Add("@TimeZoneID", SqlDbType.Int).Value = cboTimeZone.CheckValueSelected

            'add the event times for start/end, times for setup and teardown and setup/teardown times to the parameters
            If Not chkDefaultSetupTeardown.Checked Then
                If cboSetupTeardown.Text = "Hours" Then
                    ' Custom setup and teardown widen the booking window around the event. With
                    ' "Hours" and a setup value of 2, the booking starts 120 minutes before the
                    ' event. Any other unit treats the values as minutes.
                    parmCol.Add("@TimeBookingStart", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, -60 * txtSetupHours.Value, newStartTime)
                    parmCol.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, 60 * txtTeardownHours.Value, newEndTime)
                Else
                    parmCol.Add("@TimeBookingStart", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, -txtSetupHours.Value, newStartTime)
                    parmCol.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, txtTeardownHours.Value, newEndTime)
                End If
            Else 'just add the event times to the parameters, as setup and teardown will be set to the room defaults
                parmCol.Add("@TimeBookingStart", SqlDbType.DateTime).Value = newStartTime
                parmCol.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = newEndTime
            End If
            ' Event times are always the raw times, so the booking window may be wider than the
            ' event itself.
            parmCol.Add("@TimeEventStart", SqlDbType.DateTime).Value = newStartTime
            parmCol.Add("@TimeEventEnd", SqlDbType.DateTime).Value = newEndTime

            parmCol.Add("@StatusID", SqlDbType.Int).Value = cboStatus.CheckValueSelected
            parmCol.Add("@TempRoomDescription", SqlDbType.NVarChar).Value = txtTempRoomDescription.Text

            Dim dateBreaker As New Date
            ' A reconfirm date is sent only when it is neither an unset Date nor 1/1/1900.
            ' Otherwise the parameter is left out completely.
            If ((calReconfirmDate.DateSelected <> dateBreaker) AndAlso Not (calReconfirmDate.DateSelected = #1/1/1900#)) Then
                parmCol.Add("@ReconfirmDate", SqlDbType.DateTime).Value = calReconfirmDate.DateSelected
            End If

            parmCol.Add("@SetupTypeID", SqlDbType.Int).Value = cboAddBookingsSetupType.CheckValueSelected
            parmCol.Add("@SetupCount", SqlDbType.Int).Value = txtAddBookingsSetupCount.Value
            parmCol.Add("@UseRoomSetupTeardown", SqlDbType.Bit).Value = CInt(chkDefaultSetupTeardown.Checked)
            parmCol.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            parmCol.Add("@Source", SqlDbType.Int).Value = Common.Constants.NotificationSource.ReservationWizard
            parmCol.Add("@HostLocationID", SqlDbType.Int).Value = cboAddBookingsVCHost.CheckValueSelected()

            Dim dsFeatures As New DataSet("Features")
            dsFeatures.Tables.Add("Data")
            dsFeatures.Tables("Data").Columns.Add("FeatureID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            ' Only the highlighted feature rows are sent. With none selected, the XML holds the
            ' root element and no Data rows.
            For Each dgvr As DataGridViewRow In dgvFeatures.SelectedRows
                row = dsFeatures.Tables("Data").NewRow()
                row("FeatureID") = dgvr.Cells.Item("ID").Value
                dsFeatures.Tables("Data").Rows.Add(row)
            Next

            parmCol.Add("@FeatureList", SqlDbType.NVarChar).Value = dsFeatures.GetXml

            'call the stored procedures in the data layer to do the updates
            objDataAccess.Execute("tellera_RES_ReservationWizard_AddBookings", parmCol)

            Dim intBookingCount As Integer

            ' The total number of bookings after the insert. If no row comes back, intBookingCount
            ' stays 0.
            Dim ensGetBookingCount As DataTableReader = objDataAccess.ExecuteReader("SELECT COUNT(tblBooking.ID) AS BookingCount FROM tblBooking WHERE tblBooking.ReservationID = " & intExistingReservationID)

            If ensGetBookingCount.Read Then
                intBookingCount = CInt(ensGetBookingCount("BookingCount"))
            End If
            ensGetBookingCount.Close()

            ' PersistConnection is turned off before the data component is disposed.
            Common.DataAccessComponent.PersistConnection = False
            objDataAccess.Dispose()
            objDataAccess = Nothing
            parmCol = Nothing
            ensGetBookingCount = Nothing

            ' The wizard closes before the conflict message, and DoEvents lets the close finish
            ' before the message box appears.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
            Application.DoEvents()

            Dim intRoomCount As Integer

            Select Case selectedSearchMethod
                Case Common.Constants.SearchMethod.BestFit
                    ' Best fit attempts one booking per row of dsRoomDates. The bookings added, the
                    ' count read back after the insert less the existing count, are subtracted from that.
                    intRoomCount = dsRoomDates.Tables(0).Rows.Count - (intBookingCount - intExistingBookingCount)
                Case Common.Constants.SearchMethod.Standard
                    ' Attempted bookings are rooms times dates. For example, 3 rooms by 4 dates is
                    ' 12; a count of 13 with 2 existing means 11 were added, which leaves 1. A result
                    ' of 0 or less shows no message.
                    intRoomCount = (dsRooms.Tables(0).Rows.Count * dsDates.Tables(0).Rows.Count) - (intBookingCount - intExistingBookingCount)
                Case Common.Constants.SearchMethod.SpecificRoom
                    ' Specific Room attempts exactly one booking per selected date. For example, 5
                    ' dates with 2 added leaves 3.
                    intRoomCount = dsDates.Tables(0).Rows.Count - (intBookingCount - intExistingBookingCount)
            End Select

            ' The singular and plural messages differ only in wording. A count of 1 shows "Booking
            ' was", and any higher count shows "Bookings were".
            If intRoomCount = 1 Then
                MessageBox.Show(CType(intRoomCount, String) + " Booking was not created due to a conflict.", "Booking Conflicts", _
                   MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf intRoomCount > 1 Then
                MessageBox.Show(CType(intRoomCount, String) + " Bookings were not created due to conflicts.", "Booking Conflicts", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' dsRoomDates and dsDates are form-level datasets. They are disposed and cleared here
            ' so that a later pass starts from Nothing.
            If (Not dsRoomDates Is Nothing) Then
                dsRoomDates.Dispose()
                dsRoomDates = Nothing
            End If

            If (Not dsRooms Is Nothing) Then
                dsRooms.Dispose()
                dsRooms = Nothing
            End If


            If (Not dsDates Is Nothing) Then
                dsDates.Dispose()

                dsDates = Nothing
            End If

        Catch ex As Exception
            ' Any failure from validation through the conflict report goes to ErrorHandler, and
            ' the wizard stays as it was.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    ''' <summary>
    ''' This overload takes no parameters so that code can call it directly. The overload below has
    ''' the event-handler signature so that it can be attached to controls. Both enable Next only
    ''' when ValidatePanel passes.
    ''' </summary>
    Private Sub ControlChanged()
        btnNext.Enabled = ValidatePanel()
    End Sub

    Private Sub ControlChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        btnNext.Enabled = ValidatePanel()
    End Sub

    Private Sub NumberField_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' CheckValueNumeric returns -9999 for non-numeric text. The field is cleared and
            ' refocused. The thrown exception carries TELLERAException as its inner exception, so
            ' ErrorHandler reports the message.
            If CheckValueNumeric(CType(sender, TextBox)) = -9999 Then
                sender.Text = String.Empty
                sender.Focus()
                Throw New Exception("Value must be numeric.", TELLERAException)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rdoCalendarExchange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCalendarExchange.CheckedChanged
        ' Clear Month is unavailable while the calendar-exchange option is selected, and it is
        ' enabled again when another option is chosen.
        If rdoCalendarExchange.Checked Then
            btnClearMonth.Enabled = False
        Else
            btnClearMonth.Enabled = True
        End If
    End Sub

    Private Sub frmReservationWizard_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Only a form opened from a web request inside an MDI parent switches the parent's
            ' web-request processing back on. A parent that is not a BaseForm makes the cast fail,
            ' and the failure goes to ErrorHandler.
            If Me.MdiParent IsNot Nothing AndAlso objWebRequest IsNot Nothing Then
                CType(Me.MdiParent, BaseForm).ProcessingWebRequests = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnGroupInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupInfo.Click
        GetGroupInfo()
    End Sub
 End Class
