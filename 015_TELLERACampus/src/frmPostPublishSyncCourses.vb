' Presents the course-date changes that follow a published term, and the crosslisting problems for
' the same domain term, on two tabs. It lets the user process those changes into TELLERA and then
' out to the SIS through the Campus web service. Each toolbar action checks which tab is selected
' and works on that tab's grid, so Process, Share, Unshare, Print and the select buttons serve
' both lists. Rooms picked with Assign are kept in gRoomAssignments, and SetRoomAssignments writes
' them back onto the grid after every reload. SetButtons and EnableButtons run after every tab or
' selection change and decide which actions the current user and selection allow.
Imports System.Web.Services.Protocols
Imports TELLERA.Common.TELLERACampusWebService
Imports TELLERA.Common.Data.Campus
Imports TELLERA.Common.Globals

Imports TELLERA.Common.Data

''' <summary>
''' Runs as an MDI child: the navigator, the dialogs and the conflict viewer are all parented on
''' MdiParent, and OpenNavigator casts MdiParent to BaseForm.
''' </summary>
Public Class frmPostPublishSyncCourses
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Private Fields "

    ''' <summary>
    ''' Domain term whose changes are listed here; every reload query and the cancel procedure are
    ''' scoped by it, and the shared crosslist routines receive it too.
    ''' </summary>
    Private intDomainTermID As Integer
    ''' <summary>
    ''' Term ID is only passed on to the shares-space selector and the shared crosslist share
    ''' routine.
    ''' </summary>
    Private intTermID As Integer
    ''' <summary>
    ''' Domain ID is only passed to the share selectors; it stays 0 unless the caller sets the
    ''' DomainID property before Share is used.
    ''' </summary>
    Private intDomainID As Integer
    ''' <summary>
    ''' Course-date changes bound to dgvCourses. RefreshCourseDates replaces this view, and its
    ''' Count decides whether the form opens on the crosslist tab and when it closes itself.
    ''' </summary>
    Private dvwCourseDates As DataView
    ''' <summary>
    ''' Crosslist-validation rows bound to dgvCrosslistValidation; RefreshCrosslistings replaces
    ''' this view with a new query result, and its Count also takes part in the close decision.
    ''' </summary>
    Private dvwCrosslistings As DataView
    Private intMode As Mode
    ''' <summary>
    ''' Entries are keyed by CourseDatesID, and the refresh methods never clear the list, so a room
    ''' picked with Assign survives reloads and is written back onto the rows each time.
    ''' </summary>
    Private gRoomAssignments As New List(Of TELLERA.Common.Globals.RoomAssignment) ' List of Room(s) assigned to each Course Date. 

#End Region

    Private Enum Mode
        Unknown = 0
        NewCourse = 1
        ChangedCourse = 2
        CancelledCourse = 3
        CapacityViolation = 4
    End Enum

#Region " Public Constructor "

    ''' <summary>
    ''' The three views come from the caller. The second holds ParentID/ChildID links between
    ''' related course dates, which AssignRoom filters. Nothing is bound to a grid until Load runs
    ''' FillForm.
    ''' </summary>
    Public Sub New(ByVal intDomainTerm As Integer, _
                   ByVal intTerm As Integer, _
                   ByVal dvwCourseDatesChanges As DataView, _
                   ByVal dvwCourseDatesXList As DataView, _
                   ByVal dvwXList As DataView)

        InitializeComponent()

        intDomainTermID = intDomainTerm
        intTermID = intTerm
        dvwCourseDates = dvwCourseDatesChanges
        Me.CourseDatesXList = dvwCourseDatesXList
        dvwCrosslistings = dvwXList
    End Sub

#End Region

#Region " Public Properties "

#Region " _CourseDates "
    Private _CourseDatesXList As System.Data.DataView

    ''' <summary>
    ''' Parent/child links between course dates. AssignRoom leaves a ParentID RowFilter on this
    ''' view, and RefreshCourseDates replaces it with the second table of its dataset.
    ''' </summary>
    Public Property CourseDatesXList() As System.Data.DataView
        Get
            Return _CourseDatesXList
        End Get
        Set(ByVal Value As System.Data.DataView)
            _CourseDatesXList = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Write-only, and the constructor does not take a domain, so it must be set before Share for
    ''' the selector to receive a real domain ID.
    ''' </summary>
    Public WriteOnly Property DomainID() As Integer
        Set(ByVal Value As Integer)
            intDomainID = Value
        End Set
    End Property

#End Region

#Region " Private Event Methods "

#Region " _Form "

    ''' <summary>
    ''' Binds both grids and sets the starting tab and buttons once; later reloads go through
    ''' RefreshCourseDates or RefreshCrosslistings instead.
    ''' </summary>
    Private Sub frmPostPublishSyncCourses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

#End Region

#Region " _Button "

    ''' <summary>
    ''' Double-clicking either grid also lands here, even while Open is disabled, which is why
    ''' OpenNavigator checks btnOpen.Enabled itself.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, dgvCourses.DoubleClick, dgvCrosslistValidation.DoubleClick
        OpenNavigator()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#End Region

#Region " _Datagrid "

    ''' <summary>
    ''' Both grids share this handler, so any change in selection re-runs EnableButtons against
    ''' whichever tab is showing.
    ''' </summary>
    Private Sub dgvCourses_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCourses.SelectionChanged, dgvCrosslistValidation.SelectionChanged
        EnableButtons()
    End Sub

    ''' <summary>
    ''' Fills the lower detail panel for the one selected course date with its history and stored
    ''' preferences. EnableButtons calls it only for single NewCourse and CapacityViolation rows,
    ''' and it passes True for the capacity case to open the Preferences tab directly.
    ''' </summary>
    Private Sub SetCourseDatesInfo(ByVal blnSelectPreferences As Boolean)

        ' Both this call and the load below read the ID cell of RowSelected, so this must only run
        ' while exactly one row is selected, which is how EnableButtons calls it.
        dgvHistory.DataSource = TELLERA.Common.LocalList.History(Common.Constants.ParentType.CourseDates, CInt(dgvCourses.RowSelected.Cells("ID").Value))

        Dim Course As New CourseDates
        ' Preferences come from a CourseDates object freshly loaded from the database, not from
        ' the values in the grid row.
        Course.Load(CInt(dgvCourses.RowSelected.Cells("ID").Value))
        dgvPreferences.DataSource = Course.Preferences

        If blnSelectPreferences Then tabCourseDatesInfo.SelectedTab = tabPreferences

        ' Expanding Panel2 shows the details; EnableButtons collapses it again for every other
        ' kind of selection.
        splCourses.Panel2Collapsed = False
    End Sub

#End Region

    ''' <summary>
    ''' Select All and Unselect All act only on the grid of the visible tab, and each gives focus
    ''' back to that grid.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                dgvCourses.SelectAll()
                dgvCourses.Focus()
            Else
                dgvCrosslistValidation.SelectAll()
                dgvCrosslistValidation.Focus()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                dgvCourses.ClearSelection()
                dgvCourses.Focus()
            Else
                dgvCrosslistValidation.ClearSelection()
                dgvCrosslistValidation.Focus()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads only the list on the visible tab; the other list keeps its current rows.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshData()
    End Sub

    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        Process()
    End Sub

    ''' <summary>
    ''' Prints whichever grid is showing, titled after the tab.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                PrintList("Course Updates", dgvCourses)
            Else
                PrintList("Crosslist Validation", dgvCrosslistValidation)
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssign.Click
        AssignRoom()
    End Sub

    ''' <summary>
    ''' On the crosslist tab, sharing goes through shared Reservations routines that work on the
    ''' grid's selection, instead of the single-row selector that Share opens.
    ''' </summary>
    Private Sub btnShare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShare.Click
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                Share()
            Else
                ShareCrosslistings()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnUnshare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnshare.Click
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                Unshare()
            Else
                UnShareCrosslistings()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnConflicts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConflicts.Click
        ViewConflicts()
    End Sub

    ''' <summary>
    ''' Switching tabs changes button captions and visibility, then re-evaluates which buttons are
    ''' enabled.
    ''' </summary>
    Private Sub tabPostPublishCourses_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabPostPublishCourses.SelectedIndexChanged
        SetButtons()
    End Sub

    Private Sub btnChangeParent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeParent.Click
        ChangeParent()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        EditCourseDates()
    End Sub

    Private Sub btnSwap_Click(sender As Object, e As EventArgs) Handles btnSwap.Click
        SwapRooms()
    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Applies the user's date and time formats to both grids before binding, so the first display
    ''' already uses them.
    ''' </summary>
    Private Sub FillForm()

        Try

            dgvCourses.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            dgvCourses.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

            dgvCrosslistValidation.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            dgvCrosslistValidation.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

            FillCourseDates()
            FillCrosslistValidation()

            ' With no course changes the form opens on the crosslist tab, since the course tab
            ' would be empty.
            If dvwCourseDates.Count = 0 Then
                tabPostPublishCourses.SelectedTab = tabCrosslistValidation
            End If

            SetButtons()
            EnableButtons()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs Process on the course tab or Reviewed on the crosslist tab for the selected rows, after
    ''' a Yes/No prompt that defaults to No.
    ''' </summary>
    Private Sub Process()
        Try
            Dim blnCourseDates As Boolean = (tabPostPublishCourses.SelectedTab Is tabCourses)

            If (blnCourseDates AndAlso dgvCourses.RowSelected Is Nothing) OrElse _
                (Not blnCourseDates AndAlso dgvCrosslistValidation.RowSelected Is Nothing) Then
                ' The TELLERAException value is passed as the inner exception, and the Catch below
                ' hands the whole exception to ErrorHandler.
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim strMessage, strTitle As String
            If blnCourseDates Then
                strMessage = "Are you sure you want to Process the selected Course Dates?"
                strTitle = "Process Course Updates"
            Else
                strMessage = "Are you sure you want to mark the selected Courses as Reviewed?"
                strTitle = "Reviewed"
            End If

            If MessageBox.Show(strMessage, _
                               strTitle, _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' The wait cursor stays until Finally restores it, whether the steps succeed or fail.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If blnCourseDates Then

                ' Order matters here. Capacity-violation rows are marked reviewed and cancelled
                ' rows are cancelled first, and ProcessCourses then takes only AllChanges,
                ' NewCourse and NonCapacityChange rows. Each helper catches its own errors, so a
                ' failure in one still lets the next step run.
                MarkAsReviewed()

                CancelCourseDates()

                ' The list reloads only when ProcessCourses returns True. A No to any of its
                ' prompts, or an error, leaves the grid as it is, room choices included, so the
                ' user can try again.
                If ProcessCourses() Then
                    RefreshCourseDates()
                End If

            Else
                ' Every selected crosslist row is marked reviewed by its CourseID, and the list is
                ' then reloaded.
                MarkAsReviewed()
                RefreshCrosslistings()
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Binds the course view and renames columns by fixed position, so columns 0, 5 and 15 to 18
    ''' must keep their places in the query result.
    ''' </summary>
    Private Sub FillCourseDates()

        Try

            dgvCourses.DataSource = dvwCourseDates
            dgvCourses.IDColumn = dgvCourses.ColumnsVisible + 1

            ' The header carries the row count: a list of 12 rows shows "Change Status (12)".
            dgvCourses.Columns(0).HeaderText = "Change Status (" & dgvCourses.Rows.Count & ")"
            ' Header texts use the configured SIS title and singular room title from
            ' TELLERASettings.
            dgvCourses.Columns(5).HeaderText = Common.Globals.Variables.TELLERASettings.SISTitle & " XList"
            dgvCourses.Columns(15).HeaderText = "Current TELLERA " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
            dgvCourses.Columns(16).HeaderText = Common.Globals.Variables.TELLERASettings.SISTitle & " " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            dgvCourses.Columns(17).HeaderText = Common.Globals.Variables.TELLERASettings.SISTitle & " " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
            dgvCourses.Columns(18).HeaderText = "Assign To TELLERA " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            ' Columns are auto-sized only when the user has no saved column layout, so a saved
            ' layout keeps its widths.
            If Not dgvCourses.ColumnsSaved() Then
                dgvCourses.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCourses.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCourses.AutoResizeColumn(15, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCourses.AutoResizeColumn(16, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCourses.AutoResizeColumn(17, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCourses.AutoResizeColumn(18, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Both are switched on regardless of the rows; EnableButtons runs after filling and
            ' sets the real state from the selection and rights.
            btnOpen.Enabled = True
            btnEdit.Enabled = True
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the crosslist view; column 11 is renamed by position to the configured room title.
    ''' </summary>
    Private Sub FillCrosslistValidation()

        Try

            dgvCrosslistValidation.DataSource = dvwCrosslistings
            dgvCrosslistValidation.IDColumn = dgvCrosslistValidation.ColumnsVisible + 1

            dgvCrosslistValidation.Columns(11).HeaderText = Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            If Not dgvCrosslistValidation.ColumnsSaved Then
                dgvCrosslistValidation.AutoResizeColumn(11, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            btnOpen.Enabled = True
            btnEdit.Enabled = True

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the reservation behind the selected row of the visible tab in a navigator on the MDI
    ''' parent.
    ''' </summary>
    Private Sub OpenNavigator()

        Try

            ' Don't continue if the "Open" button is not enabled.
            If Not btnOpen.Enabled Then Exit Sub

            Dim intReservationID As Integer

            ' Get selected reservation.
            Dim blnCourseDates As Boolean = (tabPostPublishCourses.SelectedTab Is tabCourses)

            If (blnCourseDates AndAlso dgvCourses.RowSelected Is Nothing) OrElse _
                (Not blnCourseDates AndAlso dgvCrosslistValidation.RowSelected Is Nothing) Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If blnCourseDates Then
                intReservationID = CInt(dgvCourses.RowSelected.Cells("ReservationID").Value)
            Else
                intReservationID = CInt(dgvCrosslistValidation.RowSelected.Cells("ReservationID").Value)
            End If

            ' A ReservationID of 0 opens nothing and shows no message.
            If intReservationID <> 0 Then
                CType(Me.MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(intReservationID)
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Publishes the selected course-date rows. It scans them for conditions that need a warning,
    ''' asks about each one found, optionally unassigns two swapped rooms, runs
    ''' tellera_CAM_PostPublishProcess per row, and sends each success to the SIS or logs it for a
    ''' manual update. It returns True on reaching the end, and False on a No answer or any error,
    ''' because after the Catch the function ends with its default value. The two optional IDs are
    ''' used only by SwapRooms.
    ''' </summary>
    Private Function ProcessCourses(Optional ByVal intCourseDatesID As Integer = 0, Optional ByVal intSwapCourseDatesID As Integer = 0) As Boolean

        ' Declared outside Try so that Finally can dispose it when an error stops the method
        ' early.
        Dim DAC As TELLERA.Common.DataAccessComponent = Nothing

        Try

            DAC = New TELLERA.Common.DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection = DAC.ParameterCollection
            Dim dtr As DataTableReader
            Dim blnResult As Boolean
            Dim Assign As TELLERA.Common.Globals.RoomAssignment
            Dim NewRoomAssignments As New List(Of TELLERA.Common.Globals.RoomAssignment)

            Dim blnCapacityViolation As Boolean
            Dim blnRoomNotAvailable As Boolean
            Dim blnServices As Boolean
            Dim blnUnassigned As Boolean
            Dim blnServiceOrders As Boolean
            Dim blnBookingsMoved As Boolean
            Dim blnOverrideBookings As Boolean

            ' One pass over the selected rows sets each warning flag at most once; the flags only
            ' decide which prompts appear and with what wording.
            For Each dr As DataGridViewRow In dgvCourses.SelectedRows
                ' Overwritten for every row read, so the wording of the unavailable-room prompt
                ' follows the last row read before the loop ends.
                blnOverrideBookings = CBool(dr.Cells("OverrideBookings").Value)

                ' The Services cell is compared with the literal text Yes.
                If Not blnServices AndAlso dr.Cells("Services").Value = "Yes" Then
                    blnServices = True
                End If
                ' Any row whose RebuildServiceOrders is False switches the Services prompt to the
                ' wording about Services that will need to be recreated.
                If Not blnServiceOrders AndAlso Not CBool(dr.Cells("RebuildServiceOrders").Value) Then
                    blnServiceOrders = True
                End If
                ' For AllChanges, NonCapacityChange and NewCourse rows, a nonzero ODRoom raises
                ' the unassigned prompt; AssignRoom sets ODRoom to False when a room is picked,
                ' which keeps that row out of it.
                If Not blnUnassigned Then
                    Select Case CType(dr.Cells("ChangeType").Value, TELLERA.Common.Constants.CampusChangeType)
                        Case Common.Constants.CampusChangeType.AllChanges, Common.Constants.CampusChangeType.NonCapacityChange, Common.Constants.CampusChangeType.NewCourse
                            If dr.Cells("ODRoom").Value <> 0 Then
                                blnUnassigned = True
                            End If
                    End Select
                End If
                ' Capacity is checked only for NewCourse rows with ODRoom 0. Enrollment 40 against
                ' a Max. Capacity of 30 raises the prompt, while 30 against 30 does not.
                If Not blnCapacityViolation AndAlso CType(dr.Cells("ChangeType").Value, TELLERA.Common.Constants.CampusChangeType) = Common.Constants.CampusChangeType.NewCourse AndAlso dr.Cells("ODRoom").Value = 0 Then
                    If dr.Cells("Enrollment").Value > dr.Cells("Max. Capacity").Value Then
                        blnCapacityViolation = True
                    End If
                End If
                If Not blnRoomNotAvailable Then
                    If dr.Cells("RoomNotAvailable").Value Then
                        blnRoomNotAvailable = True
                    End If
                End If
                If Not blnBookingsMoved Then
                    If dr.Cells("BookingsMoved").Value Then
                        blnBookingsMoved = True
                    End If
                End If
                ' Scanning stops once those five flags are all set; blnServiceOrders is not part
                ' of this test, so it then reflects only the rows read so far.
                If blnServices AndAlso blnUnassigned AndAlso blnCapacityViolation AndAlso blnRoomNotAvailable AndAlso blnBookingsMoved Then Exit For
            Next

            ' Every prompt defaults to No, and a No returns False before anything is written to
            ' the database, the swap unassignment included.
            If blnUnassigned Then
                If MessageBox.Show("One or more selected Courses are not assigned to a " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & ". Is it OK to continue?", _
                    "Unassigned " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular, _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Return False
                End If
            End If

            If blnServices Then
                Dim strMsg As String = String.Empty
                If blnServiceOrders Then
                    strMsg = "One or more selected Courses have Services that will need to be recreated. Is it OK to continue?"
                Else
                    strMsg = "One or more selected Courses have Services. Is it OK to continue?"
                End If
                If MessageBox.Show(strMsg, _
                    "Services", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Return False
                End If
            End If

            If blnCapacityViolation Then
                If MessageBox.Show("One or more selected Courses violate the capacity of the assigned " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & ". Is it OK to continue?", _
                    "Capacity Violation", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Return False
                End If
            End If

            ' The wording depends on blnOverrideBookings: either conflicting bookings are
            ' overridden, or the course is set to Conflict status on the dates the room is
            ' unavailable.
            If blnRoomNotAvailable Then
                Dim strMsg As String = String.Empty
                If blnOverrideBookings Then
                    strMsg = "One or more selected Courses is assigned to a " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " that is not available. The Course will override any Bookings in conflict on the dates that the " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " is not available. Is it OK to continue?"
                Else
                    strMsg = "One or more selected Courses is assigned to a " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " that is not available. The Course will be set to a Conflict Status on the dates that the " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " is not available. Is it OK to continue?"
                End If
                If MessageBox.Show(strMsg, _
                    Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Not Available", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Return False
                End If
            End If

            If blnBookingsMoved Then
                If MessageBox.Show("One or more selected Courses have Bookings that were manually moved to a new Date and/or new Time. These changes will have to be done again manually. Is it OK to continue?", _
                    "Bookings Moved", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Return False
                End If

            End If

            ' A swap unassigns both rooms only once every prompt above is answered Yes.
            If intSwapCourseDatesID <> 0 Then
                ' Params is still empty at this point, and the loops below clear it before each
                ' use, so the swap parameters do not leak into the per-row calls.
                Params.Add("@CourseDatesID", SqlDbType.Int).Value = intCourseDatesID
                Params.Add("@SwapCourseDatesID", SqlDbType.Int).Value = intSwapCourseDatesID
                DAC.Execute("tellera_CAM_PostPublishSwap_UnassignRooms", Params)
            End If

            ' Save assigned rooms list before processing starts.
            Dim lstRoomsAssigned As New List(Of TELLERA.Common.Globals.RoomAssignment)
            ' Rows whose Shares Space cell is *Parent, or null (Nz turns null into *Parent), go to
            ' the first list, and rows with any other value go to the second. The first list is
            ' processed first.
            Dim lstNoRoomsAssigned As New List(Of TELLERA.Common.Globals.RoomAssignment)

            For Each dr As DataGridViewRow In dgvCourses.SelectedRows
                ' CancelledCourse and CapacityViolation rows fall through here; Process handled
                ' them before this method ran.
                Select Case CType(dr.Cells("ChangeType").Value, TELLERA.Common.Constants.CampusChangeType)

                    Case Common.Constants.CampusChangeType.AllChanges, Common.Constants.CampusChangeType.NewCourse, Common.Constants.CampusChangeType.NonCapacityChange

                        If TELLERA.Common.Globals.Functions.Nz(dr.Cells("Shares Space").Value, "*Parent") = "*Parent" Then
                            lstRoomsAssigned.Add(New Common.Globals.RoomAssignment With {.CourseDatesID = CInt(dr.Cells("ID").Value),
                                                                                         .RoomID = CInt(dr.Cells("TELLERARoomID").Value),
                                                                                         .RoomNotAvailable = CBool(dr.Cells("RoomNotAvailable").Value)})
                        Else
                            lstNoRoomsAssigned.Add(New Common.Globals.RoomAssignment With {.CourseDatesID = CInt(dr.Cells("ID").Value),
                                                                                         .RoomID = CInt(dr.Cells("TELLERARoomID").Value),
                                                                                         .RoomNotAvailable = CBool(dr.Cells("RoomNotAvailable").Value)})
                        End If
                End Select
            Next

            ' One procedure call per course date, with the room read from its grid row, which may
            ' be a room picked with Assign or one exchanged by SwapRooms.
            For Each roomAssignment In lstRoomsAssigned
                Params.Clear()
                blnResult = False

                Params.Add("@CourseDatesID", SqlDbType.Int).Value = roomAssignment.CourseDatesID
                Params.Add("@RoomID", SqlDbType.Int).Value = roomAssignment.RoomID
                Params.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
                If roomAssignment.RoomNotAvailable Then
                    ' The flag is added only for unavailable rooms; for other rows the procedure
                    ' receives no @PublishWithConflicts parameter.
                    Params.Add("@PublishWithConflicts", SqlDbType.Bit).Value = True
                End If

                dtr = DAC.ExecuteReader("tellera_CAM_PostPublishProcess", Params)
                ' Success is read from the first result row; an empty result counts as failure,
                ' and that row is then not sent to the SIS.
                If dtr.Read Then blnResult = CBool(dtr("Success"))
                dtr.Close()

                If blnResult Then
                    Assign = New TELLERA.Common.Globals.RoomAssignment
                    Assign.CourseDatesID = roomAssignment.CourseDatesID
                    Assign.RoomID = roomAssignment.RoomID
                    NewRoomAssignments.Add(Assign)
                End If
            Next

            ' Same call as above for the second list, run after every row of the first.
            For Each roomAssignment In lstNoRoomsAssigned
                Params.Clear()
                blnResult = False

                Params.Add("@CourseDatesID", SqlDbType.Int).Value = roomAssignment.CourseDatesID
                Params.Add("@RoomID", SqlDbType.Int).Value = roomAssignment.RoomID
                Params.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
                If roomAssignment.RoomNotAvailable Then
                    Params.Add("@PublishWithConflicts", SqlDbType.Bit).Value = True
                End If

                dtr = DAC.ExecuteReader("tellera_CAM_PostPublishProcess", Params)
                If dtr.Read Then blnResult = CBool(dtr("Success"))
                dtr.Close()

                If blnResult Then
                    Assign = New TELLERA.Common.Globals.RoomAssignment
                    Assign.CourseDatesID = roomAssignment.CourseDatesID
                    Assign.RoomID = roomAssignment.RoomID
                    NewRoomAssignments.Add(Assign)
                End If
            Next

            ' With automatic publishing the successful rows are pushed to the SIS; with manual
            ' publishing each one is only logged as needing a manual SIS update.
            If Not Common.Globals.Variables.TELLERASettings.CampusManualPublish Then

                Dim strToken As String = String.Empty

                Dim ws As New TELLERA.Common.TELLERACampusWebService.TelleraCampusService
                ws.Url = Common.Globals.Variables.TELLERASettings.CampusWebServiceURL

                Try
                    If Variables.TELLERAUser.IALoggedIn Then
                        ' Signs in by network ID when the user logged in that way, otherwise by
                        ' user name and decrypted password; the public token from the reply is
                        ' used for every update below.
                        strToken = Common.Globals.Functions.GetPublicToken(ws.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
                    Else
                        strToken = Common.Globals.Functions.GetPublicToken(ws.AuthenticateUser(Variables.TELLERAUser.UserName, TELLERA.Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
                    End If
                Catch exWs As Exception
                    TELLERA.Common.Globals.Functions.ErrorHandler(exWs, False)
                    ' Sign-in fails only after the TELLERA changes were saved, so the message says
                    ' they were published; this throw is caught by the outer Catch, the method
                    ' returns False and the list is not reloaded.
                    Throw New Exception("Course Date(s) were published in TELLERA. " & _
                                        "However an error occurred while publishing to the " & Common.Globals.Variables.TELLERASettings.SISTitle & ". " & _
                                        "See Event Log for details.")
                End Try

                Dim blnError As Boolean
                ' Errors are handled per row so that one failed update does not stop the rest.
                ' Only the first goes to ErrorHandler, but every one is logged against its course
                ' date, and one summary message follows the loop.
                For Each roomAssignment In NewRoomAssignments
                    Try

                        ws.UpdateCourseDate(strToken, roomAssignment.CourseDatesID, roomAssignment.RoomID)

                        Params.Clear()
                        Params.Add("@CourseDatesID", SqlDbType.Int).Value = roomAssignment.CourseDatesID
                        Params.Add("@RoomID", SqlDbType.Int).Value = roomAssignment.RoomID
                        ' The local room record is updated only after the web service call for
                        ' that course date returned without an exception.
                        DAC.Execute("tellera_CAM_UpdateCourseDatesRoom", Params)
                    Catch ExWs As Exception
                        If Not blnError Then TELLERA.Common.Globals.Functions.ErrorHandler(ExWs, False)
                        TELLERA.Common.Globals.Functions.LogWebServiceError(roomAssignment.CourseDatesID, True, ExWs.Message)
                        blnError = True
                    End Try
                Next
                If blnError Then
                    MessageBox.Show("Course Date(s) were published in TELLERA. " & _
                                    "However an error occurred while publishing to the " & Common.Globals.Variables.TELLERASettings.SISTitle & ". " & _
                                    "See Event Log for details.", _
                                    "Error", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                End If
            Else
                For Each roomAssignment In NewRoomAssignments
                    Common.Globals.Functions.LogWebServiceError(roomAssignment.CourseDatesID, True, "Manual " & Common.Globals.Variables.TELLERASettings.SISTitle & " Update Required.")
                Next
            End If

            ' Disposed here on success; setting DAC to Nothing keeps Finally from disposing it a
            ' second time.
            DAC.Dispose()
            DAC = Nothing
            Params = Nothing

            Return True

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If DAC IsNot Nothing Then DAC.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' On the course tab only CapacityViolation rows are sent, as XML of CourseDates IDs with
    ''' SISChangePostPublish set to None; on the crosslist tab every selected row is sent by its
    ''' CourseID.
    ''' </summary>
    Private Sub MarkAsReviewed()

        Try
            Dim blnCourseDates As Boolean = (tabPostPublishCourses.SelectedTab Is tabCourses)
            Dim DAC As New TELLERA.Common.DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection = DAC.ParameterCollection
            Dim lstIDs As New List(Of Integer)

            If blnCourseDates Then
                For Each dr As DataGridViewRow In dgvCourses.SelectedRows
                    ' Other change types are left for CancelCourseDates and ProcessCourses, which
                    ' Process runs after this.
                    If CInt(dr.Cells("ChangeType").Value) = Common.Constants.CampusChangeType.CapacityViolation Then
                        lstIDs.Add(CInt(dr.Cells("ID").Value))
                    End If
                Next

            Else
                For Each dr As DataGridViewRow In dgvCrosslistValidation.SelectedRows
                    lstIDs.Add(CInt(dr.Cells("CourseID").Value))
                Next
            End If

            If blnCourseDates Then
                ' The procedure is called even when lstIDs is empty because no selected row was a
                ' capacity violation.
                Params.Add("@CourseDatesList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lstIDs, "CourseDates")
                Params.Add("@SISChangePostPublish", SqlDbType.Int).Value = Common.Constants.SISChangePostPublish.None
                DAC.Execute("tellera_CAM_PostPublishMarkAsReviewed", Params)
            Else
                Params.Add("@CourseList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lstIDs, "Courses")
                DAC.Execute("tellera_CAM_PostPublishCrosslistingsMarkAsReviewed", Params)
            End If

            DAC.Dispose()
            DAC = Nothing
            Params = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the crosslist rows for the domain term, reselects a single previously selected row
    ''' if it is still listed, and closes the form once both lists are empty.
    ''' </summary>
    Private Sub RefreshCrosslistings()

        Try

            Dim intSelectID As Integer

            ' Get selected Course Date row ID so it can be reselected after refresh.
            If dgvCrosslistValidation.RowSelected IsNot Nothing AndAlso dgvCrosslistValidation.SelectedRows.Count = 1 Then
                intSelectID = CInt(dgvCrosslistValidation.RowSelected.Cells("ID").Value)
            End If

            Dim DAC As New TELLERA.Common.DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection = DAC.ParameterCollection

            Params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
            ' Replaces the view field, so that FillCrosslistValidation binds the new rows and the
            ' Count tests below see them.
            dvwCrosslistings = DAC.Retrieve("tellera_CAM_PostPublishCrosslistValidation", "Course", Params)

            FillCrosslistValidation()

            DAC.Dispose()
            DAC = Nothing
            Params = Nothing

            ' Reselect Course Date from list if still exists.
            If intSelectID > 0 AndAlso dgvCrosslistValidation.RowCount > 0 Then
                dgvCrosslistValidation.SelectItem(intSelectID)
            End If

            ' If all courses processed, inform user.
            If dvwCrosslistings.Count = 0 Then
                MessageBox.Show("Crosslisting Validation complete.", _
                                "Crosslisting Validation", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                ' The form closes only when the course list is empty too; otherwise it stays open
                ' on the remaining course changes.
                If dvwCourseDates.Count = 0 AndAlso _
                    dvwCrosslistings.Count = 0 Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the course changes as a two-table dataset: table 0 feeds the grid and table 1 the
    ''' parent/child links that AssignRoom uses.
    ''' </summary>
    Private Sub RefreshCourseDates()

        Try

            Dim intSelectID As Integer

            ' Get selected Course Date row ID so it can be reselected after refresh.
            If dgvCourses.RowSelected IsNot Nothing AndAlso dgvCourses.SelectedRows.Count = 1 Then
                intSelectID = CInt(dgvCourses.RowSelected.Cells("ID").Value)
            End If

            Dim DAC As New TELLERA.Common.DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection = DAC.ParameterCollection

            Params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
            Dim ds As System.Data.DataSet = DAC.RetrieveDataset("tellera_CAM_PostPublishCourses", Params)
            dvwCourseDates = New DataView(ds.Tables(0))
            ' Rows are grouped by ChangeType first, then by Change Status and Course.
            dvwCourseDates.Sort = "ChangeType, [Change Status], Course"
            Me.CourseDatesXList = New DataView(ds.Tables(1))

            FillCourseDates()
            ' Runs after binding so that rooms picked with Assign and not yet processed are
            ' written back over the freshly loaded rows.
            SetRoomAssignments()

            DAC.Dispose()
            Params = Nothing

            ' Reselect Course Date from list if still exists.
            If intSelectID > 0 AndAlso dgvCourses.RowCount > 0 Then
                ' Reselection happens only when exactly one row was selected before the reload; a
                ' multi-row selection is lost.
                dgvCourses.SelectItem(intSelectID)
            End If

            ' If all courses processed, inform user.
            If dvwCourseDates.Count = 0 Then
                MessageBox.Show("All Course Updates processed successfully.", _
                                "Process", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                If dvwCourseDates.Count = 0 AndAlso _
                    dvwCrosslistings.Count = 0 Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Cancels the reservation of every selected CancelledCourse row through
    ''' tellera_CAM_PostPublishCancel, recording the current user and a reason that names the SIS.
    ''' </summary>
    Private Sub CancelCourseDates()

        Try

            Dim DAC As TELLERA.Common.DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection

            ' A selection is required even though rows of other change types pass through the loop
            ' without a call.
            If dgvCourses.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            DAC = New TELLERA.Common.DataAccessComponent
            Params = DAC.ParameterCollection

            For Each dr As DataGridViewRow In dgvCourses.SelectedRows
                ' Cleared at the start of every row, so each call sees only that row's parameters.
                Params.Clear()

                If CInt(dr.Cells("ChangeType").Value) = Common.Constants.CampusChangeType.CancelledCourse Then

                    Params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
                    Params.Add("@CourseDatesID", SqlDbType.Int).Value = dr.Cells("ID").Value
                    Params.Add("@ReservationID", SqlDbType.Int).Value = dr.Cells("ReservationID").Value
                    Params.Add("@CancelBy", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                    Params.Add("@CancelReason", SqlDbType.NVarChar).Value = "Cancelled in " & Common.Globals.Variables.TELLERASettings.SISTitle & "."
                    Params.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                    Params.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                    DAC.Execute("tellera_CAM_PostPublishCancel", Params)

                End If
            Next

            DAC.Dispose()
            DAC = Nothing
            Params = Nothing

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a room for the one selected course date, records it in gRoomAssignments
    ''' for that date and every child date linked to it, and updates the row's room, capacity and
    ''' flags. This method writes nothing to the database itself; the room is published when Process
    ''' runs ProcessCourses.
    ''' </summary>
    Private Sub AssignRoom()

        Try

            Dim frmAssign As TELLERA.Reservations.frmCourseRoomAvailability
            Dim Assignment As TELLERA.Common.Globals.RoomAssignment

            If dgvCourses.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            frmAssign = New TELLERA.Reservations.frmCourseRoomAvailability(CInt(dgvCourses.RowSelected.Cells("ID").Value))
            ' The dialog's domain comes from the row's DomainID cell, not from this form's
            ' DomainID property.
            frmAssign.DomainID = dgvCourses.RowSelected.Cells("DomainID").Value

            If frmAssign.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                ' Remove previously assigned room from collection.
                For Each Assignment In gRoomAssignments
                    If Assignment.CourseDatesID = dgvCourses.RowSelected.Cells("ID").Value Then
                        gRoomAssignments.Remove(Assignment)
                        Exit For
                    End If
                Next

                ' Remove previously assigned rooms for related Course(s) from collection.
                CourseDatesXList.RowFilter = "ParentID = " & dgvCourses.RowSelected.Cells("ID").Value
                For Each drv As DataRowView In CourseDatesXList
                    For Each Assignment In gRoomAssignments
                        If Assignment.CourseDatesID = drv("ChildID") Then
                            gRoomAssignments.Remove(Assignment)
                            Exit For
                        End If
                    Next
                Next

                ' Add parent Course room to collection.
                Assignment = New TELLERA.Common.Globals.RoomAssignment
                Assignment.CourseDatesID = CInt(dgvCourses.RowSelected.Cells("ID").Value)
                Assignment.RoomID = frmAssign.RoomID
                Assignment.Room = frmAssign.Room
                gRoomAssignments.Add(Assignment)

                ' Add related Course room(s) to collection so they display on screen also.
                CourseDatesXList.RowFilter = "ParentID = " & dgvCourses.RowSelected.Cells("ID").Value
                For Each drv As DataRowView In CourseDatesXList
                    Assignment = New TELLERA.Common.Globals.RoomAssignment
                    Assignment.CourseDatesID = CInt(drv("ChildID"))
                    Assignment.RoomID = frmAssign.RoomID
                    Assignment.Room = frmAssign.Room
                    gRoomAssignments.Add(Assignment)
                Next

                ' Only the selected row is changed here; child rows get their room on screen from
                ' SetRoomAssignments at the end.
                dgvCourses.RowSelected.Cells("TELLERARoomID").Value = frmAssign.RoomID
                dgvCourses.RowSelected.Cells("TELLERARoom").Value = frmAssign.Room
                dgvCourses.RowSelected.Cells("Max. Capacity").Value = frmAssign.Capacity
                ' Clearing ODRoom and RoomNotAvailable keeps ProcessCourses from raising the
                ' unassigned and not-available prompts for this row.
                dgvCourses.RowSelected.Cells("ODRoom").Value = False
                dgvCourses.RowSelected.Cells("Notes").Value = String.Empty
                dgvCourses.RowSelected.Cells("RoomNotAvailable").Value = 0

                ' A capacity violation that gets a new room becomes NewCourse, so Process
                ' publishes it through ProcessCourses instead of only marking it reviewed.
                If dgvCourses.RowSelected.Cells("ChangeType").Value = Common.Constants.CampusChangeType.CapacityViolation Then
                    dgvCourses.RowSelected.Cells("ChangeType").Value = Common.Constants.CampusChangeType.NewCourse
                End If

            End If

            ' Disposed whether the dialog returned OK or not, and SetRoomAssignments runs in both
            ' cases.
            frmAssign.Dispose()
            frmAssign = Nothing

            SetRoomAssignments()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes each remembered room onto every grid row with the same course date ID; rows without
    ''' an entry keep the room the query returned. It compares every row with every entry.
    ''' </summary>
    Private Sub SetRoomAssignments()

        Try

            For Each dr As DataGridViewRow In dgvCourses.Rows

                For Each Assignment As TELLERA.Common.Globals.RoomAssignment In gRoomAssignments
                    If Assignment.CourseDatesID = dr.Cells("ID").Value Then
                        dr.Cells("TELLERARoomID").Value = Assignment.RoomID
                        dr.Cells("TELLERARoom").Value = Assignment.Room
                    End If
                Next

            Next

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user choose another course for the selected row's course to share space with, saves
    ''' that link through tellera_CAM_ShareSpace, and reloads the list.
    ''' </summary>
    Private Sub Share()

        Try

            If dgvCourses.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim SharesSpace As New TELLERA.Reservations.frmCourseSharesSpaceSelector(intDomainTermID, intDomainID, intTermID, dgvCourses.RowSelected.Cells("CourseID").Value)
            If SharesSpace.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                ' Choosing the row's own course is rejected before any database call.
                If SharesSpace.CourseID = dgvCourses.RowSelected.Cells("CourseID").Value Then Throw New Exception("Cannot Share Space with the same Course.", Variables.TELLERAException)

                Dim DAC As New TELLERA.Common.DataAccessComponent
                Dim Params As SqlClient.SqlParameterCollection = DAC.ParameterCollection

                Params.Add("@CourseID", SqlDbType.Int).Value = dgvCourses.RowSelected.Cells("CourseID").Value
                Params.Add("@SharesSpaceID", SqlDbType.Int).Value = SharesSpace.CourseID
                DAC.Execute("tellera_CAM_ShareSpace", Params)

                DAC.Dispose()
                Params = Nothing
            End If

            SharesSpace.Dispose()
            SharesSpace = Nothing

            ' The list is reloaded even when the dialog was cancelled.
            RefreshCourseDates()

            ' Notes and RoomNotAvailable are cleared on whatever row is selected after the reload,
            ' which keeps the not-available prompt from appearing for it.
            If dgvCourses.RowSelected IsNot Nothing Then
                dgvCourses.RowSelected.Cells("Notes").Value = String.Empty
                dgvCourses.RowSelected.Cells("RoomNotAvailable").Value = 0
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the space-sharing link of the selected row's course after a Yes/No prompt that
    ''' defaults to No, sending the single CourseID as IDs XML.
    ''' </summary>
    Private Sub Unshare()

        Try

            If dgvCourses.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("Are you sure you want to Unshare Space for the selected Course?", _
                               "Unshare Space", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            Dim lstIDs As New List(Of Integer)
            lstIDs.Add(CInt(dgvCourses.RowSelected.Cells("CourseID").Value))

            Dim DAC As New TELLERA.Common.DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection = DAC.ParameterCollection

            Params.Add("@CourseList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lstIDs, "Courses")
            DAC.Execute("tellera_CAM_UnshareSpace", Params)

            DAC.Dispose()
            Params = Nothing

            RefreshCourseDates()

            If dgvCourses.RowSelected IsNot Nothing Then
                dgvCourses.RowSelected.Cells("Notes").Value = String.Empty
                dgvCourses.RowSelected.Cells("RoomNotAvailable").Value = 0
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up bookings that conflict with the selected course date in its current TELLERARoomID,
    ''' which may be a room picked with Assign and not yet processed, and shows them in a separate
    ''' bookings window that does not block this form.
    ''' </summary>
    Private Sub ViewConflicts()

        Try

            If dgvCourses.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim DAC As New TELLERA.Common.DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection = DAC.ParameterCollection

            Params.Add("@CourseDatesID", SqlDbType.Int).Value = dgvCourses.RowSelected.Cells("ID").Value
            Params.Add("@RoomID", SqlDbType.Int).Value = dgvCourses.RowSelected.Cells("TELLERARoomID").Value
            Dim dvwData As DataView = DAC.Retrieve("tellera_CAM_PostPublish_Conflicts", "Date, TimeBookingStart, Room", Params)
            DAC.Dispose()

            Dim frmViewBookings As New TELLERA.Reservations.frmViewBookings(dvwData)
            frmViewBookings.Text = "View Conflicts"
            frmViewBookings.MdiParent = Me.MdiParent
            frmViewBookings.Show()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Process reads Process on the course tab and Reviewed on the crosslist tab; Assign and
    ''' Conflicts are shown only for course rows, and Change Parent only for crosslist rows.
    ''' </summary>
    Private Sub SetButtons()

        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                btnProcess.Text = "&Process"

                btnAssign.Visible = True
                btnConflicts.Visible = True
                btnChangeParent.Visible = False
            Else
                btnProcess.Text = "Re&viewed"

                btnAssign.Visible = False
                btnConflicts.Visible = False
                btnChangeParent.Visible = True
            End If

            EnableButtons()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every button from the tab, the number of selected rows, the selected row's ChangeType
    ''' and the user's security rights.
    ''' </summary>
    Private Sub EnableButtons()

        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                ' Course processing needs both the AssignBooking and PostPublishProcess rights,
                ' whatever is selected.
                btnProcess.Enabled = Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.AssignBooking) AndAlso _
                                     Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.PostPublishProcess)

                If dgvCourses.RowSelected Is Nothing Then
                    ' With nothing selected the buttons stay enabled, and each action then reports
                    ' that a row must be selected.
                    btnOpen.Enabled = True
                    btnEdit.Enabled = True
                    btnSwap.Enabled = True
                    btnAssign.Enabled = True
                    btnShare.Enabled = True
                    btnUnshare.Enabled = True
                    btnConflicts.Enabled = True
                    splCourses.Panel2Collapsed = True

                    intMode = Mode.Unknown

                ElseIf dgvCourses.SelectedRows.Count > 1 Then
                    ' A multi-row selection turns off every single-row action; Swap is the
                    ' exception and needs exactly two rows that CoursesCanSwap accepts.
                    btnOpen.Enabled = False
                    btnEdit.Enabled = False

                    If dgvCourses.SelectedRows.Count = 2 Then
                        Dim course = dgvCourses.SelectedRows(0)
                        Dim swapCourse = dgvCourses.SelectedRows(1)

                        If CoursesCanSwap(course, swapCourse) Then
                            btnSwap.Enabled = True
                        Else
                            btnSwap.Enabled = False
                        End If
                    Else
                        btnSwap.Enabled = False
                    End If

                    btnAssign.Enabled = False
                    btnShare.Enabled = False
                    btnUnshare.Enabled = False
                    btnConflicts.Enabled = False
                    splCourses.Panel2Collapsed = True

                Else
                    Dim dr As DataGridViewRow = dgvCourses.RowSelected
                    ' The detail panel opens only for NewCourse and CapacityViolation rows; every
                    ' other type keeps it collapsed.
                    Select Case CType(dr.Cells("ChangeType").Value, TELLERA.Common.Constants.CampusChangeType)
                        Case Common.Constants.CampusChangeType.CancelledCourse
                            btnOpen.Enabled = True
                            btnAssign.Enabled = False
                            btnShare.Enabled = False
                            btnUnshare.Enabled = False
                            splCourses.Panel2Collapsed = True
                        Case Common.Constants.CampusChangeType.NewCourse
                            btnOpen.Enabled = True
                            btnAssign.Enabled = True
                            btnShare.Enabled = False
                            btnUnshare.Enabled = False
                            SetCourseDatesInfo(False)
                        Case Common.Constants.CampusChangeType.CapacityViolation
                            btnOpen.Enabled = True
                            btnAssign.Enabled = True
                            btnShare.Enabled = False
                            btnUnshare.Enabled = False
                            SetCourseDatesInfo(True)
                        Case Common.Constants.CampusChangeType.AllChanges
                            btnOpen.Enabled = True
                            btnAssign.Enabled = True
                            ' Share needs a course that shares no space yet, and Unshare needs one
                            ' that already does. Both also need the CampusShareUnshareSpace right.
                            btnShare.Enabled = (TELLERA.Common.Globals.Functions.Nz(dr.Cells("Shares Space").Value, String.Empty) = String.Empty AndAlso Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusShareUnshareSpace]))
                            btnUnshare.Enabled = (TELLERA.Common.Globals.Functions.Nz(dr.Cells("Shares Space").Value, String.Empty) <> String.Empty AndAlso Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusShareUnshareSpace]))
                            splCourses.Panel2Collapsed = True
                        Case Common.Constants.CampusChangeType.NonCapacityChange
                            btnOpen.Enabled = True
                            btnAssign.Enabled = True
                            btnShare.Enabled = False
                            btnUnshare.Enabled = False
                            splCourses.Panel2Collapsed = True
                    End Select

                    ' Whatever the cases above set, Open finally needs the POpen right and a
                    ' nonzero ReservationID, and Conflicts follows the row's RoomNotAvailable
                    ' flag.
                    btnOpen.Enabled = (Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.POpen) AndAlso dr.Cells("ReservationID").Value <> 0)
                    btnSwap.Enabled = False
                    btnConflicts.Enabled = dr.Cells("RoomNotAvailable").Value
                End If

                ' AndAlso binds tighter than OrElse, so Edit is on for a campus administrator with
                ' exactly one row, or for an instructor whatever the selection.
                btnEdit.Enabled = (dgvCourses.SelectedRows.Count = 1 AndAlso Variables.TELLERAUser.Type = Common.Constants.UserType.AdministratorCampus) OrElse Variables.TELLERAUser.AcademicType = Common.Constants.AcademicType.Instructor
            Else

                ' On this tab Reviewed, Share, Unshare and Change Parent all depend on the
                ' CampusShareUnshareSpace right alone, not on the selection.
                btnProcess.Enabled = Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusShareUnshareSpace])

                splCourses.Panel2Collapsed = True

                btnShare.Enabled = Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusShareUnshareSpace])
                btnUnshare.Enabled = Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusShareUnshareSpace])
                btnChangeParent.Enabled = Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusShareUnshareSpace])

                If dgvCrosslistValidation.RowSelected Is Nothing Then
                    btnOpen.Enabled = True
                ElseIf dgvCrosslistValidation.SelectedRows.Count > 1 Then
                    btnOpen.Enabled = False
                Else
                    Dim dr As DataGridViewRow = dgvCrosslistValidation.RowSelected
                    btnOpen.Enabled = (Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.POpen) AndAlso dr.Cells("ReservationID").Value <> 0)
                End If
                btnSwap.Enabled = False
                btnEdit.Enabled = (dgvCrosslistValidation.SelectedRows.Count = 1 AndAlso Variables.TELLERAUser.Type = Common.Constants.UserType.AdministratorCampus) OrElse Variables.TELLERAUser.AcademicType = Common.Constants.AcademicType.Instructor
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two rows can swap only when they match on days, start and end date and start and end time,
    ''' and either each row's TELLERARoomID equals the other row's CurrentRoomID, or both
    ''' CurrentRoomID values are -1. Example: A current 10 and planned 20 with B current 20 and
    ''' planned 10 passes; A planned 20 with B current 30 fails. Null dates and times compare as
    ''' empty strings, and an error returns False.
    ''' </summary>
    Private Function CoursesCanSwap(course As System.Windows.Forms.DataGridViewRow, swapCourse As System.Windows.Forms.DataGridViewRow) As Boolean
        Try
            Dim datesTimesSame As Boolean = TELLERA.Common.Globals.Functions.Nz(course.Cells("Days").Value, String.Empty) = TELLERA.Common.Globals.Functions.Nz(swapCourse.Cells("Days").Value, String.Empty) AndAlso
                TELLERA.Common.Globals.Functions.Nz(course.Cells("Start Date").Value, String.Empty) = TELLERA.Common.Globals.Functions.Nz(swapCourse.Cells("Start Date").Value, String.Empty) AndAlso
                TELLERA.Common.Globals.Functions.Nz(course.Cells("End Date").Value, String.Empty) = TELLERA.Common.Globals.Functions.Nz(swapCourse.Cells("End Date").Value, String.Empty) AndAlso
                TELLERA.Common.Globals.Functions.Nz(course.Cells("Start Time").Value, String.Empty) = TELLERA.Common.Globals.Functions.Nz(swapCourse.Cells("Start Time").Value, String.Empty) AndAlso
                TELLERA.Common.Globals.Functions.Nz(course.Cells("End Time").Value, String.Empty) = TELLERA.Common.Globals.Functions.Nz(swapCourse.Cells("End Time").Value, String.Empty)
            Dim roomsCanSwap As Boolean = (course.Cells("TELLERARoomID").Value = swapCourse.Cells("CurrentRoomID").Value) AndAlso
                (swapCourse.Cells("TELLERARoomID").Value = course.Cells("CurrentRoomID").Value)
            Dim unassigned As Boolean = (course.Cells("CurrentRoomID").Value = -1) AndAlso (swapCourse.Cells("CurrentRoomID").Value = -1)

            Return datesTimesSame AndAlso (roomsCanSwap OrElse unassigned)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Function

    Private Sub ChangeParent()

        Try
            ' The shared routine works on the crosslist grid's selection; the list is reloaded
            ' only when the routine returns True.
            If TELLERA.Reservations.Functions.ChangeSharesSpaceParent(Me.intDomainTermID, True, dgvCrosslistValidation) Then
                RefreshCrosslistings()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ShareCrosslistings()

        Try
            ' Same pattern for sharing, which also passes the domain and term IDs held by this
            ' form.
            If TELLERA.Reservations.Functions.CampusShareSpace(Me.intDomainTermID, Me.intDomainID, Me.intTermID, True, dgvCrosslistValidation) Then
                RefreshCrosslistings()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub UnShareCrosslistings()

        Try
            ' Same pattern for unsharing; only the domain term is passed along with the grid.
            If TELLERA.Reservations.Functions.CampusUnshareSpace(Me.intDomainTermID, True, dgvCrosslistValidation) Then
                RefreshCrosslistings()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Used by the Refresh button and after an edit; it reloads only the list on the visible tab.
    ''' </summary>
    Private Sub RefreshData()

        Try

            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                RefreshCourseDates()
            Else
                RefreshCrosslistings()
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the course-date editor for the selected row of either tab, using that row's ID cell,
    ''' and reloads the lists after a save.
    ''' </summary>
    Private Sub EditCourseDates()

        Try

            If Not btnEdit.Enabled Then Exit Sub

            Dim intID As Integer

            Dim blnCourseDates As Boolean = (tabPostPublishCourses.SelectedTab Is tabCourses)

            If (blnCourseDates AndAlso dgvCourses.RowSelected Is Nothing) OrElse _
                (Not blnCourseDates AndAlso dgvCrosslistValidation.RowSelected Is Nothing) Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim CourseDates As New CourseDates
            Dim Course As New Course

            If blnCourseDates Then
                intID = CInt(dgvCourses.RowSelected.Cells("ID").Value)
            Else
                intID = CInt(dgvCrosslistValidation.RowSelected.Cells("ID").Value)
            End If

            CourseDates.Load(intID)

            ' The parent course is loaded to copy its domain, edit and preference settings onto
            ' the course date, because the editor receives only that one object.
            Course.Load(CourseDates.CourseID)

            CourseDates.DomainID = Course.DomainID
            CourseDates.DefineEditCourses = Course.DefineEditCourses
            CourseDates.SetCoursePreferences = Course.SetCoursePreferences

            Dim frmEditCourseDates As New frmCourseDatesEdit(CourseDates)
            ' For consistancy routines
            frmEditCourseDates.ScenarioID = 0
            frmEditCourseDates.Scenario = TELLERA.Common.Globals.Variables.TELLERASettings.SISTitle
            If frmEditCourseDates.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                ' After a save the visible list reloads; from the crosslist tab the course list is
                ' reloaded as well, because the edit can change it.
                RefreshData()
                If Not blnCourseDates Then
                    RefreshCourseDates()
                End If
            End If

            frmEditCourseDates.Dispose()
            frmEditCourseDates = Nothing

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Exchanges the rooms of the first two selected course dates and publishes both through
    ''' ProcessCourses.
    ''' </summary>
    Private Sub SwapRooms()

        Try

            ' Any selection of two or more rows passes this check and only the first two selected
            ' rows are used; EnableButtons enables Swap only for exactly two rows that
            ' CoursesCanSwap accepts.
            If dgvCourses.SelectedRows.Count < 2 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("Are you sure you want to Process and Swap the " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural & " on the selected Course Dates?", _
                               "Swap " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural, _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            Dim row1 As DataGridViewRow = dgvCourses.SelectedRows(0)
            Dim row2 As DataGridViewRow = dgvCourses.SelectedRows(1)
            ' The original room IDs are kept so the cells can be put back if processing does not
            ' finish.
            Dim course1ID As Integer = row1.Cells("ID").Value
            Dim course1RoomID As Integer = row1.Cells("TELLERARoomID").Value
            Dim course2ID As Integer = row2.Cells("ID").Value
            Dim course2RoomID As Integer = row2.Cells("TELLERARoomID").Value

            ' The grid cells are swapped before ProcessCourses runs because ProcessCourses reads
            ' each selected row's TELLERARoomID. Each course date is then processed into the room
            ' the other one held. Example: row 1 has room 10 and row 2 has room 20; they are
            ' processed as 20 and 10.
            row1.Cells("TELLERARoomID").Value = course2RoomID
            row2.Cells("TELLERARoomID").Value = course1RoomID

            ' ProcessCourses shows its own warnings and unassigns both rooms only after them. If
            ' the user answers No to one, it returns False and the rows get their rooms back.
            If ProcessCourses(course1ID, course2ID) Then
                RefreshCourseDates()
            Else
                row1.Cells("TELLERARoomID").Value = course1RoomID
                row2.Cells("TELLERARoomID").Value = course2RoomID
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region
End Class
