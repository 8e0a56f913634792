' Collects reminders and comments for a reservation or one of its bookings. It lets the user edit
' their notes, due dates and responsible users, then saves them through the
' tellera_RES_RemindersComments stored procedure. Loading fills the picker with the options for
' the event type and booking date, and preselects the event-type defaults. Finish saves at once
' unless Multiple Bookings is checked; in that case the first click swaps to a bookings page, and
' only the second click saves against every selected booking. EnableNext runs again after each
' selection or page change, so Finish is available only when the visible page has something
' chosen.
#Region "Imports"

Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects
Imports System.Drawing.Drawing2D
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data

#End Region

Public Class frmAddRemindersComments

#Region "Fields"
    ''' <summary>
    ''' Single target of the save when Multiple Bookings is off; it also picks which booking row
    ''' starts selected on the bookings page.
    ''' </summary>
    Private intParentID As Integer
    ''' <summary>
    ''' Event type sent with the initial options query; the floating-item constructor passes 0.
    ''' </summary>
    Private intEventTypeID As Integer
    ''' <summary>
    ''' Reservation whose bookings are listed on the bookings page.
    ''' </summary>
    Private intReservationID As Integer
    Private intParentTypeID As ParentType
    Private dteBookingDate As DateTime
    ''' <summary>
    ''' Cached bookings view; Nothing makes SetBookings query the database again.
    ''' </summary>
    Private dvwBookings As DataView
    ''' <summary>
    ''' Kept so the window title can be rebuilt when Multiple Bookings is unchecked.
    ''' </summary>
    Private strDescription As String
#End Region

#Region "Events"

    Private Sub frmAddRemindersComments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Whether Edit is allowed depends on the chosen list, so it is rechecked on every selection
    ''' change.
    ''' </summary>
    Private Sub pikRemindersComments_SelectedSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pikRemindersComments.SelectedSelectionChanged
        EnableEdit()
    End Sub

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinish.Click
        MoveNext()
    End Sub
    
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        EditReminderComment()
    End Sub

    Private Sub chkMultipleBookings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultipleBookings.CheckedChanged
        Try
            ' The same button reads Next when a bookings page must follow, and Finish when it
            ' saves directly.
            If chkMultipleBookings.Checked Then
                btnFinish.Text = "&Next >"
                Me.Text = "Add Reminders And Comments - Multiple Bookings"
            Else
                btnFinish.Text = "&Finish"
                Me.Text = "Add Reminders And Comments - " & strDescription
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updated follows changes to the picker's items, so the Finish state is rechecked.
    ''' </summary>
    Private Sub pikRemindersComments_Updated() Handles pikRemindersComments.Updated
        EnableNext()
    End Sub

    Private Sub dgvItems_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvItems.SelectionChanged
        EnableNext()
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and the sender tells which action was clicked.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click, btnUnselectAll.Click
        Try
            ' The Finally block restores the cursor even if selecting fails.
            Cursor = Cursors.WaitCursor
            If sender Is btnSelectAll Then
                dgvItems.SelectAll()
            Else
                dgvItems.ClearSelection()
            End If
            EnableNext()
            dgvItems.Focus()
        Catch ex As Exception
            Call ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Wired in FillForm for both hide checkboxes. Dropping the cache makes SetBookings requery
    ''' with the new flags, because these two filters are applied by the stored procedure and not by
    ''' the local RowFilter.
    ''' </summary>
    Private Sub chkItemsHideCancelledBookings_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        dvwBookings = Nothing
        SetBookings()
    End Sub

#End Region

#Region "Constructors"

    ''' <summary>
    ''' This form applies to Floating Items
    ''' </summary>
    ''' <param name="strNodeDescription"></param>
    ''' <param name="dteDateBooking"></param>
    ''' <param name="intBookingID"></param>
    ''' <param name="intReservation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strNodeDescription As String, ByVal dteDateBooking As Date, ByVal intBookingID As Integer, ByVal intReservation As Integer)
        ' A floating booking item has no event type, so 0 is passed and the booking itself becomes
        ' the parent with ParentType.BookingItem.
        Me.New(strNodeDescription, 0, dteDateBooking, intBookingID, ParentType.BookingItem, intReservation)
    End Sub

    ''' <summary>
    ''' This form applies to Reservation
    ''' </summary>
    ''' <param name="strNodeDescription"></param>
    ''' <param name="intEventType"></param>
    ''' <param name="dteDateBooking"></param>
    ''' <param name="intReservation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strNodeDescription As String, ByVal intEventType As Integer, ByVal dteDateBooking As Date, ByVal intReservation As Integer)
        ' For a whole reservation, the reservation id serves as both parent and reservation.
        Me.New(strNodeDescription, intEventType, dteDateBooking, intReservation, ParentType.Reservation, intReservation)
    End Sub

    ''' <summary>
    ''' This form applies to Room Layout
    ''' </summary>
    ''' <param name="strNodeDescription"></param>
    ''' <param name="intEventType"></param>
    ''' <param name="dteDateBooking"></param>
    ''' <param name="intParent"></param>
    ''' <param name="intParentType"></param>
    ''' <param name="intReservation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strNodeDescription As String, ByVal intEventType As Integer, ByVal dteDateBooking As Date, ByVal intParent As Integer, ByVal intParentType As ParentType, ByVal intReservation As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intEventTypeID = intEventType
        dteBookingDate = dteDateBooking
        intParentID = intParent
        intParentTypeID = intParentType
        intReservationID = intReservation
        strDescription = strNodeDescription
        ' The title shows the node description until the Multiple Bookings checkbox changes it.
        Me.Text = "Add Reminders And Comments - " & strDescription
    End Sub

#End Region

#Region "FillForm"

    Private Sub FillForm()
        Dim adcData As DataAccessComponent
        Dim prmData As System.Data.SqlClient.SqlParameterCollection
        Try
            ' The bookings grid is formatted once here, before SetBookings ever binds data to it.
            dgvItems.ColumnsVisible = 8

            dgvItems.DateColumns.Add(0)
            dgvItems.WeekdayColumns.Add(1)

            dgvItems.TimeColumns.Add(2)
            dgvItems.TimeColumns.Add(3)

            adcData = New DataAccessComponent
            prmData = adcData.ParameterCollection

            ' EditType.View asks the procedure for the list of options; the save later calls the
            ' same procedure with EditType.Modify.
            prmData.Add("@EditType", SqlDbType.Int).Value = EditType.View
            prmData.Add("@EventTypeID", SqlDbType.Int).Value = intEventTypeID
            prmData.Add("@BookingDate", SqlDbType.DateTime).Value = dteBookingDate
            prmData.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            ' Results come back sorted by Type, then Description, and become the picker's item
            ' view, which the edit and save steps later read and change.
            pikRemindersComments.Items = adcData.Retrieve("tellera_RES_RemindersComments", "Type, Description", prmData)

            ' Options whose EventTypeDefault is nonzero start selected in the available list.
            For Each row As DataGridViewRow In pikRemindersComments.AvailableDataGridView.Rows
                If row.Cells("EventTypeDefault").Value <> 0 Then
                    row.Selected = True
                End If
            Next

            'hide applying to Multiple Bookings for the Reservation
            If intParentTypeID = ParentType.Reservation Then
                chkMultipleBookings.Visible = False
                ' The picker grows into the space left by the hidden checkbox, plus a 4-pixel gap.
                pikRemindersComments.Height += chkMultipleBookings.Height + 4
            End If

            ' These handlers are attached only now, so checkbox changes made before this point do
            ' not trigger a bookings query.
            AddHandler chkItemsHideCancelledBookings.CheckedChanged, AddressOf chkItemsHideCancelledBookings_CheckedChanged
            AddHandler chkItemsHideOldBookings.CheckedChanged, AddressOf chkItemsHideCancelledBookings_CheckedChanged

            ' Both buttons start from the initial selection and item count.
            EnableEdit()

            EnableNext()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "EnableEdit"
    Private Sub EnableEdit()
        Try
            ' AndAlso makes sure RowSelected is read only when exactly one row is selected. An
            ' Editable value of 0 keeps Edit disabled.
            btnEdit.Enabled = pikRemindersComments.SelectedDataGridView.SelectedRows.Count = 1 AndAlso pikRemindersComments.SelectedDataGridView.RowSelected.Cells("Editable").Value <> 0
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "EditReminderComments"
    Private Sub EditReminderComment()
        Dim dr As DataGridViewRow
        Try
            ' The details dialog gets the selected grid row, and the values it leaves in that
            ' row's cells are read back below.
            Dim frmEdit As New frmAddRemindersCommentsDetails(pikRemindersComments.SelectedDataGridView.RowSelected)
            frmEdit.MultipleBookings = chkMultipleBookings.Checked
            If frmEdit.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                dr = pikRemindersComments.SelectedDataGridView.RowSelected
                With pikRemindersComments.Items
                    ' Filtering the item view by the row's ID makes Item(0) the matching data row
                    ' to update.
                    .RowFilter = "ID = " & dr.Cells("ID").Value
                    ' Due date and responsible user are copied only when Tickler is nonzero; notes
                    ' are copied for every entry.
                    If dr.Cells("Tickler").Value <> 0 Then
                        .Item(0).Item("DueDate") = dr.Cells("DueDate").Value
                        .Item(0).Item("ResponsibleUserID") = dr.Cells("ResponsibleUserID").Value
                    End If
                    .Item(0).Item("Notes") = dr.Cells("Notes").Value
                    ' AcceptChanges commits the copied values to the local table only; nothing
                    ' reaches the database until the save.
                    .Table.AcceptChanges()
                End With
            End If
            frmEdit.Dispose()
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "SaveRemindersComments"

    Private Sub SaveRemindersComments()
        Dim reminders As DataSet
        Dim tblData As DataTable
        Dim dr As DataRow
        Dim adcData As DataAccessComponent
        Dim prmData As System.Data.SqlClient.SqlParameterCollection
        Dim drwFiles As DataRowView
        Try
            ' With no items chosen, nothing is sent and the form closes without an OK result.
            If pikRemindersComments.Items.Count > 0 Then
                reminders = New DataSet("RemindersComments")
                tblData = reminders.Tables.Add("Data")
                ' Attribute mapping makes GetXml write each row as one Data element with these
                ' columns as attributes. That is the XML shape the procedure receives.
                reminders.Tables("Data").Columns.Add("ID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                reminders.Tables("Data").Columns.Add("Notes", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                reminders.Tables("Data").Columns.Add("DueYear", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                reminders.Tables("Data").Columns.Add("DueMonth", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                reminders.Tables("Data").Columns.Add("DueDay", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                reminders.Tables("Data").Columns.Add("ResponsibleUserID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                For Each drwFiles In pikRemindersComments.Items
                    dr = reminders.Tables("Data").NewRow
                    dr("ID") = drwFiles("ID")
                    dr("Notes") = drwFiles("Notes")
                    ' The due date is sent split into unpadded strings, so month 3 and day 7
                    ' become "3" and "7". Without a due date these columns stay null.
                    If Not IsNull(drwFiles("DueDate")) Then
                        dr("DueYear") = CDate(drwFiles("DueDate")).Year
                        dr("DueMonth") = CDate(drwFiles("DueDate")).Month
                        dr("DueDay") = CDate(drwFiles("DueDate")).Day
                    End If

                    dr("ResponsibleUserID") = drwFiles("ResponsibleUserID")
                    reminders.Tables("Data").Rows.Add(dr)
                Next
                adcData = New DataAccessComponent
                prmData = adcData.ParameterCollection

                prmData.Add("@EditType", SqlDbType.Int).Value = EditType.Modify
                prmData.Add("@RemindersCommentsList", SqlDbType.Xml).Value = reminders.GetXml
                prmData.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                ' With Multiple Bookings, the entries go to every selected booking id, sent as a
                ' second XML list. Otherwise they go to the single parent given to the
                ' constructor.
                If chkMultipleBookings.Checked Then
                    reminders = New DataSet("Bookings")
                    tblData = reminders.Tables.Add("Data")
                    reminders.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

                    ' Only the rows selected on the bookings page are included, each as one Data
                    ' element with an ID attribute.
                    For Each row As DataGridViewRow In dgvItems.SelectedRows
                        dr = tblData.NewRow
                        dr("ID") = row.Cells("ID").Value
                        tblData.Rows.Add(dr)
                    Next
                    prmData.Add("@BookingList", SqlDbType.Xml).Value = reminders.GetXml
                Else
                    prmData.Add("@ParentID", SqlDbType.Int).Value = intParentID
                    prmData.Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID
                End If
                adcData.Execute("tellera_RES_RemindersComments", prmData)
                tblData.Dispose()
                reminders.Dispose()
                tblData = Nothing
                reminders = Nothing
                adcData.Dispose()
                adcData = Nothing
                prmData = Nothing
                ' OK is reported only when a save has run. An exception skips both this line and
                ' Close, so the form stays open.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If

            Me.Close()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

#End Region

    Private Sub SetBookings()

        Dim adcData As DataAccessComponent
        Dim prmData As System.Data.SqlClient.SqlParameterCollection

        Try

            ' The query runs only without a cached view, which is the first time and after a hide
            ' checkbox changes.
            If dvwBookings Is Nothing Then

                adcData = New DataAccessComponent
                prmData = adcData.ParameterCollection

                prmData.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                prmData.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                ' CInt(True) is -1 in Visual Basic, which the Bit parameter treats as set.
                prmData.Add("@HideOldBookings", SqlDbType.Bit).Value = CInt(chkItemsHideOldBookings.Checked)
                prmData.Add("@HideCancelledBookings", SqlDbType.Bit).Value = CInt(chkItemsHideCancelledBookings.Checked)
                ' Bookings come back sorted by date, start and room.
                dvwBookings = adcData.Retrieve("tellera_RES_NavigatorTools_Bookings", "Date, Start, Room", prmData)
                prmData = Nothing
                adcData.Dispose()
                adcData = Nothing

            End If

            ' The grid shows only bookings with nonzero room and status access, a zero Invoiced
            ' flag and no cross-list parent.
            dvwBookings.RowFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND ParentCrossListBookingID = 0"
            Me.dgvItems.DataSource = dvwBookings

            ' update the column name headers with correct titles reflecting
            ' the properties names and resize
            Me.dgvItems.Columns(4).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            ' Auto-sizing runs only when the grid reports no saved column layout.
            If Not Me.dgvItems.ColumnsSaved Then
                Me.dgvItems.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            Me.dgvItems.Columns(5).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            If Not Me.dgvItems.ColumnsSaved Then
                Me.dgvItems.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' get the "selected" item of the current parent form and highlight it!
            Static isSet As Boolean
            ' A Static local in an instance method lives as long as this form. So the parent
            ' booking is preselected only on the first load, and reloads after a hide checkbox
            ' change do not reselect it.
            If Not isSet Then
                isSet = True
                For Each row As DataGridViewRow In Me.dgvItems.Rows
                    If row.Cells("ID").Value = intParentID Then
                        row.Selected = True
                    End If
                Next
            End If

            EnableNext()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

#Region "Move Next/Previous"

    Private Sub MoveNext()
        Try
            ' With Multiple Bookings, the first click shows the bookings page and turns the button
            ' into Finish. The next click, or any click without the option, saves.
            If chkMultipleBookings.Checked AndAlso Not pnlBookings.Visible Then
                pnlBookings.Visible = True
                pnlRemindersComments.Visible = False
                SetBookings()
                btnFinish.Text = "&Finish"
                btnPrevious.Visible = True
            Else
                SaveRemindersComments()
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub MovePrevious()
        Try
            ' Previous is shown only after MoveNext opened the bookings page, which requires
            ' Multiple Bookings, so the button goes back to Next.
            pnlRemindersComments.Visible = True
            pnlBookings.Visible = False
            btnFinish.Text = "&Next >"
            btnPrevious.Visible = False
            EnableNext()
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Reset Next/Finish"
    Private Sub EnableNext()
        ' Finish stays enabled when neither panel is visible.
        Dim enable = True
        Try
            If pnlBookings.Visible Then
                ' The count converts to the flag: 0 disables Finish, and any other count, such as
                ' 3 selected bookings, enables it.
                enable = dgvItems.SelectedRows.Count
            ElseIf pnlRemindersComments.Visible Then
                enable = pikRemindersComments.Items.Count
            End If
            btnFinish.Enabled = enable
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
