' Handles the navigator form's grid cell styling, splitter limits, one-shot timers and many menu
' and button clicks that forward to other routines on the form, and builds the form for a given
' reservation. Each constructor puts the requested reservation into aintReservations and, under a
' Reservation license, appends the cross-listed reservations read from the database. The booking
' and service order overloads also store those IDs. Adding a booking gathers video-conference host
' data when needed and runs the reservation wizard, refilling the tree on success. Adding service
' order details either opens the resource picker once or loops the detail editor, updating the
' selected tree node after each saved item.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.DataAccess
Imports TELLERA.Outlook
Imports TELLERA.Reports
Imports System.Threading
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting

Partial Public Class frmNavigator
    Inherits GenericForm

#Region " Class Declarations "
    ''' <summary>
    ''' True while splItems_SplitterMoved is clamping the splitter, so the SplitterMoved raised by
    ''' its own assignment returns without clamping again.
    ''' </summary>
    Private blnClampingItemsSplitter As Boolean
    ''' <summary>
    ''' Same re-entry guard, used by splNavigator_SplitterMoved.
    ''' </summary>
    Private blnClampingNavigatorSplitter As Boolean

#End Region

#Region " Eventhandlers "

#Region "Menu Items"
    Private Sub rdoHistoryAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'changes which history records are shown
        DisplayHistory(treSelectedNode)
    End Sub
#End Region

#Region "Back Color"

    Private Sub gvData_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gvData.MouseMove
        Try

            ' Column is Nothing when the pointer is over no column, and then the hint setting is
            ' left as it was.
            Dim hInfo As GridHitInfo = gvData.CalcHitInfo(New Point(e.X, e.Y))
            If Not hInfo.Column Is Nothing Then
                ' Columns captioned with a single space get no cell hints, and any other column
                ' turns them back on, so the setting follows the pointer column by column.
                If hInfo.Column.Caption = " " Then
                    gvData.OptionsHint.ShowCellHints = False

                Else
                    gvData.OptionsHint.ShowCellHints = True

                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Styles data rows only; negative row handles, such as group rows, are skipped. The EventColor
    ''' cell is painted from its own integer value, the Pic cell when Invoiced is non-zero, and the
    ''' State cell from StateColor. Each branch first checks that its source column exists in the
    ''' view, and each matches a different FieldName, so one cell takes at most one branch.
    ''' </summary>
    Private Sub gvData_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvData.RowCellStyle
        Try
            If e.RowHandle >= 0 Then
                If Not gvData.Columns.ColumnByFieldName("EventColor") Is Nothing AndAlso e.Column.FieldName = "EventColor" AndAlso gvData.GetRowCellDisplayText(e.RowHandle, gvData.Columns("EventColor")) <> String.Empty Then
                    ' The display text is implicitly converted to Integer and then used by
                    ' Color.FromArgb as a packed ARGB value.
                    Dim intEventColor As Integer = gvData.GetRowCellDisplayText(e.RowHandle, gvData.Columns("EventColor"))
                    ' A value of 0 leaves the cell's default appearance.
                    If intEventColor <> 0 Then
                        Dim objColor As Color = Color.FromArgb(intEventColor)
                        e.Appearance.BackColor = objColor
                        e.Appearance.BackColor2 = objColor

                        ' Setting ForeColor to the back colour hides the number in the cell, so
                        ' only the colour shows.
                        e.Appearance.ForeColor = objColor

                    End If
                ElseIf Not gvData.Columns.ColumnByFieldName("Invoiced") Is Nothing AndAlso e.Column.FieldName = "Pic" Then
                    'not replacing fieldname due to add on
                    If CDbl(gvData.GetRowCellDisplayText(e.RowHandle, "Invoiced")) <> 0 Then
                        ' Any non-zero Invoiced value, positive or negative, shades the Pic cell.
                        ' If CDbl cannot convert the text, it raises an exception that the Catch
                        ' hands to ErrorHandler.
                        e.Appearance.BackColor = TELLERAUser.NavigatorInvoicedBackColor
                        e.Appearance.BackColor2 = TELLERAUser.NavigatorInvoicedBackColor
                    End If
                ElseIf Not gvData.Columns.ColumnByFieldName("StateColor") Is Nothing AndAlso e.Column.FieldName = "State" AndAlso gvData.GetRowCellDisplayText(e.RowHandle, gvData.Columns("StateColor")) <> String.Empty Then
                    ' Same packed-ARGB handling as EventColor, but only the back colour changes,
                    ' so the State text stays readable.
                    Dim intReservationStateColor As Integer = gvData.GetRowCellDisplayText(e.RowHandle, gvData.Columns("StateColor"))
                    If intReservationStateColor <> 0 Then
                        Dim objColor As Color = Color.FromArgb(intReservationStateColor)
                        e.Appearance.BackColor = objColor
                        e.Appearance.BackColor2 = objColor
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Splitters"

    Private Sub tmrSetSplitters_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSetSplitters.Tick
        Try
            ' Disabling on the first tick makes the timer one-shot, so the saved positions are
            ' applied once each time it is enabled.
            tmrSetSplitters.Enabled = False
            ' A saved distance is applied only when it lies between Panel1MinSize and Width (Height
            ' for the horizontal splItems) minus Panel2MinSize. Outside that range it is ignored,
            ' and the designer position stays.
            If TELLERAUser.NavigatorSplitterPositionV >= splNavigator.Panel1MinSize AndAlso TELLERAUser.NavigatorSplitterPositionV <= splNavigator.Width - splNavigator.Panel2MinSize Then
                splNavigator.SplitterDistance = TELLERAUser.NavigatorSplitterPositionV
            End If
            ' For example, with splItems.Height 500 and Panel2MinSize 25, a saved 480 is ignored
            ' and a saved 400 is applied, as long as 400 is at least Panel1MinSize.
            If TELLERAUser.NavigatorSplitterPositionH >= splItems.Panel1MinSize AndAlso TELLERAUser.NavigatorSplitterPositionH <= splItems.Height - splItems.Panel2MinSize Then
                splItems.SplitterDistance = TELLERAUser.NavigatorSplitterPositionH
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub splItems_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splItems.SplitterMoved
        Try
            ' Setting SplitterDistance below raises SplitterMoved again. The blnClampingItemsSplitter flag stops that
            ' re-entry from clamping recursively.
            If blnClampingItemsSplitter = False Then
                blnClampingItemsSplitter = True
                ' At a DPI setting of 120 the limits are 185 from the top and 254 from the bottom;
                ' otherwise they are 155 and 208. Example at another DPI with Height 600: a drag
                ' to 100 becomes 155, a drag to 450 becomes 392 (600 - 208), and 300 is kept.
                If TELLERASettings.DPISettings = 120 Then
                    If splItems.SplitterDistance < 185 Then
                        splItems.SplitterDistance = 185
                    ElseIf splItems.SplitterDistance > splItems.Height - 254 Then
                        splItems.SplitterDistance = splItems.Height - 254
                    End If
                Else
                    If splItems.SplitterDistance < 155 Then
                        splItems.SplitterDistance = 155
                    ElseIf splItems.SplitterDistance > splItems.Height - 208 Then
                        splItems.SplitterDistance = splItems.Height - 208
                    End If
                End If
                blnClampingItemsSplitter = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub splNavigator_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splNavigator.SplitterMoved
        Try
            ' The blnClampingNavigatorSplitter flag guards against the SplitterMoved event raised by the assignment below.
            If blnClampingNavigatorSplitter = False Then
                blnClampingNavigatorSplitter = True
                ' Only an upper limit applies here, keeping the right-hand panel at least 460
                ' pixels wide. With Width 1200, a drag to 900 snaps back to 740, and dragging left
                ' is not limited by this handler.
                If (splNavigator.SplitterDistance > splNavigator.Width - 460) Then
                    'hides details so it is readable
                    splNavigator.SplitterDistance = splNavigator.Width - 460
                End If
                blnClampingNavigatorSplitter = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Buttons"

#Region "Reservation"


    Private Sub mnuHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHistory.Click

        PrintHistory()

    End Sub

#End Region

#Region "Booking"
    ''' <summary>
    ''' The button and a double-click on the email grid both open the message through the same
    ''' routine.
    ''' </summary>
    Private Sub btnEmailView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmailView.Click, dgvEmail.DoubleClick

        ViewEmailMessage()

    End Sub

    Private Sub mnuBookingBanquetEventOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBookingBanquetEventOrder.Click
        PrintBanquetEventOrder()
    End Sub

    ''' <summary>
    ''' The reservation and booking menus share this handler, so both go through
    ''' AddRemindersComments.
    ''' </summary>
    Private Sub mnuReservationAddRemindersComments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReservationAddRemindersComments.Click, mnuBookingAddRemindersComments.Click
        AddRemindersComments()
    End Sub

    Private Sub mnuBookingGoToBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBookingGoToBook.Click
        GoToBook()
    End Sub

#End Region

#Region "Items"

    Private Sub btnCourse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCourse.Click
        ' Requires the MDI parent to be a BaseForm and the selected node to be a ReservationNode;
        ' that node's CourseID is passed to open a course navigator.
        CType(MdiParent, BaseForm).NewCourseNavigator(CType(treSelectedNode, ReservationNode).CourseID)
    End Sub

    Private Sub btnSelectionsEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectionsEdit.Click, dgvSelections.DoubleClick
        EditSelections()
    End Sub

    Private Sub tmrFromBook_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFromBook.Tick
        Try
            ' One-shot: the timer is disabled before focus moves, so the tree is focused once per
            ' enable.
            tmrFromBook.Enabled = False
            treNavigator.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tmrForceInventoryCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrForceInventoryCheck.Tick
        Try
            ' Disabled first so the conflict report runs once per enable, even if printing takes
            ' longer than the interval.
            tmrForceInventoryCheck.Enabled = False
            PrintResourceInventoryConflicts(Me, intReservationID, True)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnBillingReferenceAllocationEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBillingReferenceAllocationEdit.Click, dgvBillingReferenceAllocation.DoubleClick
        EditBillingReferenceAllocation()
    End Sub

    Private Sub btnPONumberAllocationEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPONumberAllocationEdit.Click, dgvPONumberAllocation.DoubleClick
        EditPONumberAllocation()
    End Sub

    Private Sub btnBRAReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBRAReset.Click

        ' This and the PO reset button share ResetAllocation and differ only in the
        ' SplitBillingMode they pass.
        ResetAllocation(SplitBillingMode.ReferenceAllocation)

    End Sub

    Private Sub btnResetPOA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPOAReset.Click

        ResetAllocation(SplitBillingMode.PONumberAllocation)

    End Sub

    Private Sub dgvWebRequestCategories_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvWebRequestCategories.SelectionChanged
        ' The web request service order details are recomputed on every selection change in the
        ' category grid.
        SetWebRequestServiceOrderDetails()
    End Sub

    Private Sub EmailGroupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailGroupToolStripMenuItem.Click
        EmailGroup()
    End Sub

    Private Sub EmailContactToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailContactToolStripMenuItem.Click
        EmailContact()
    End Sub

    Private Sub EmailWebUserToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailWebUserToolStripMenuItem.Click
        EmailWebUser()
    End Sub


#End Region

#End Region

#End Region

#Region " Class Methods "

    ''' <summary>
    ''' InitializeComponent runs outside the Try, so a failure there reaches the caller. A data
    ''' access failure inside the Try is reported by ErrorHandler and leaves aintReservations with
    ''' whatever IDs were read up to that point.
    ''' </summary>
    Public Sub New(ByVal intReservation As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            ' The requested reservation is always the first entry, and cross-listed IDs follow in
            ' reader order; aintCopy and aintPaste start empty.
            aintReservations = New ArrayList
            aintReservations.Add(intReservation)
            aintCopy = New ArrayList
            aintPaste = New ArrayList

            ' Cross-listed reservations are looked up only under the Reservation license key;
            ' without it the list holds just the one ID.
            If TELLERASettings.LicenseKeys.Contains(LicenseKey.Reservation) Then

                Dim dacCrossList As New DataAccessComponent
                Dim acpCrossList As SqlClient.SqlParameterCollection = dacCrossList.ParameterCollection
                acpCrossList.Add("@ReservationID", SqlDbType.Int).Value = intReservation
                Dim dtrCrossListed As DataTableReader
                dtrCrossListed = dacCrossList.ExecuteReader("tellera_RES_Navigator_CrossListedReservations", acpCrossList)
                While dtrCrossListed.Read
                    ' Each row adds one ID as returned by the reader, with no duplicate filtering.
                    aintReservations.Add(dtrCrossListed("ReservationID"))
                End While
                dtrCrossListed.Close()


            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the single-argument constructor, but intLoadBookingID is also set from
    ''' intBooking before the cross-list query.
    ''' </summary>
    Public Sub New(ByVal intReservation As Integer, ByVal intBooking As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            aintReservations = New ArrayList
            aintReservations.Add(intReservation)
            aintCopy = New ArrayList
            aintPaste = New ArrayList
            intLoadBookingID = intBooking
            If TELLERASettings.LicenseKeys.Contains(LicenseKey.Reservation) Then

                Dim dacCrossList As New DataAccessComponent
                Dim acpCrossList As SqlClient.SqlParameterCollection = dacCrossList.ParameterCollection
                acpCrossList.Add("@ReservationID", SqlDbType.Int).Value = intReservation
                Dim dtrCrossListed As DataTableReader
                dtrCrossListed = dacCrossList.ExecuteReader("tellera_RES_Navigator_CrossListedReservations", acpCrossList)
                While dtrCrossListed.Read
                    aintReservations.Add(dtrCrossListed("ReservationID"))
                End While
                dtrCrossListed.Close()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Extends the booking overload by also storing intServiceOrder in intLoadServiceOrderID.
    ''' </summary>
    Public Sub New(ByVal intReservation As Integer, ByVal intBooking As Integer, ByVal intServiceOrder As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            aintReservations = New ArrayList
            aintReservations.Add(intReservation)
            aintCopy = New ArrayList
            aintPaste = New ArrayList
            intLoadBookingID = intBooking
            intLoadServiceOrderID = intServiceOrder
            If TELLERASettings.LicenseKeys.Contains(LicenseKey.Reservation) Then

                Dim dacCrossList As New DataAccessComponent
                Dim acpCrossList As SqlClient.SqlParameterCollection = dacCrossList.ParameterCollection
                acpCrossList.Add("@ReservationID", SqlDbType.Int).Value = intReservation
                Dim dtrCrossListed As DataTableReader
                dtrCrossListed = dacCrossList.ExecuteReader("tellera_RES_Navigator_CrossListedReservations", acpCrossList)
                While dtrCrossListed.Read
                    aintReservations.Add(dtrCrossListed("ReservationID"))
                End While
                dtrCrossListed.Close()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub AddAppointment()
        ' Creates a plain appointment, not a meeting.
        AddAppointment(False)
    End Sub

    ''' <summary>
    ''' Builds an Outlook appointment from the selected node, which must be a BookingNode; otherwise
    ''' the cast throws and ErrorHandler reports it. Subject and location come from the node, while
    ''' the start and end times are reloaded from the Booking record.
    ''' </summary>
    Private Sub AddAppointment(ByVal blnMeeting As Boolean)
        Try
            Dim objAppointment As New TELLERA.Outlook.Appointment
            If blnMeeting Then
                objAppointment.Meeting = True
                ' Only meetings mark the parent node for refresh; plain appointments leave the
                ' tree untouched.
                CType(treSelectedNode.Parent, NavigatorNode).Refresh = True
            End If
            Dim objBooking As New Booking
            objBooking.Load(CType(treSelectedNode, BookingNode).ID)
            objAppointment.Subject = CType(treSelectedNode, BookingNode).EventName
            objAppointment.Location = CType(treSelectedNode, BookingNode).Room
            ' ToLocalTime treats a DateTime of Unspecified kind as UTC, so the appointment
            ' receives local wall-clock times.
            objAppointment.StartDateTime = objBooking.GMTStartTime.ToLocalTime
            objAppointment.EndDateTime = objBooking.GMTEndTime.ToLocalTime
            objAppointment.CreateAppointment()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works on treChildGridNode, which must be a ReservationNode, not on treSelectedNode. For a
    ''' video-conference reservation it first settles on a host booking and copies its times,
    ''' building, room, dates and linked VC rooms into a ReservationWizardAddVCBookings; otherwise
    ''' that argument stays Nothing. The wizard then runs, and the tree is refilled only on OK.
    ''' </summary>
    Private Sub AddNewBooking()
        Dim objSelected As ReservationNode
        Try
            Cursor = Cursors.WaitCursor
            objSelected = CType(treChildGridNode, ReservationNode)

            Dim objAdditionalInfo As ReservationWizardAddVCBookings = Nothing

            If objSelected.VideoConference Then

                Dim dacVCHosts As New DataAccessComponent
                Dim acpVCHosts As SqlClient.SqlParameterCollection = dacVCHosts.ParameterCollection
                acpVCHosts.Add("@ReservationID", SqlDbType.Int).Value = objSelected.ID
                acpVCHosts.Add("@BookingDisplayTime", SqlDbType.Int).Value = TELLERAUser.NavigatorBookingDisplayTime

                Dim dstVCHosts As DataSet
                dstVCHosts = dacVCHosts.RetrieveDataset("tellera_RES_ReservationVCHosts", acpVCHosts)

                objAdditionalInfo = New ReservationWizardAddVCBookings

                Dim drvHost As DataRowView = Nothing
                ' A single host booking is used without asking. With any other row count the
                ' picker is shown with rows sorted by Start.
                If dstVCHosts.Tables(0).Rows.Count = 1 Then
                    drvHost = dstVCHosts.Tables(0).DefaultView(0)
                Else

                    dstVCHosts.Tables(0).DefaultView.Sort = "Start"
                    Dim frmPick As New frmVCHostPicker(dstVCHosts.Tables(0).DefaultView)
                    If frmPick.ShowDialog(MdiParent) = DialogResult.OK Then

                        ' The filter narrows the view to the chosen host, so DefaultView(0) is
                        ' that row.
                        dstVCHosts.Tables(0).DefaultView.RowFilter = "ID = " & frmPick.BookingID
                        drvHost = dstVCHosts.Tables(0).DefaultView(0)
                        frmPick.Dispose()
                    Else

                        frmPick.Dispose()
                        ' Cancelling the picker abandons the new booking, and the Finally block
                        ' still restores the cursor.
                        Exit Sub
                    End If

                End If

                objAdditionalInfo.GMTStartTime = drvHost("GMTStartTime")
                objAdditionalInfo.GMTEndTime = drvHost("GMTEndTime")
                objAdditionalInfo.StartTime = drvHost("Start")
                objAdditionalInfo.EndTime = drvHost("End")
                objAdditionalInfo.BuildingID = drvHost("BuildingID")
                objAdditionalInfo.HostRoomID = drvHost("RoomID")
                ' Table 1 holds dates for the hosts; filtering by the chosen host's ID keeps only
                ' that host's dates.
                dstVCHosts.Tables(1).DefaultView.RowFilter = "BookingID = " & drvHost("ID")
                For Each drvHostDate As DataRowView In dstVCHosts.Tables(1).DefaultView
                    objAdditionalInfo.Dates.Add(drvHostDate("Date"))
                Next

                ' VC room rows from table 2 are read only when the database patch number reaches
                ' this threshold; below it VCRooms is left as constructed.
                If DataAccessComponent.PatchNumber >= 201610201 Then
                    Dim dvView As DataView = dstVCHosts.Tables(2).DefaultView
                    dvView.RowFilter = "HostBookingID = " & drvHost("ID")
                    dvView.Sort = "Building, Room"
                    For Each drvVCRoom As DataRowView In dvView
                        ' Each description joins building and room with " - ", and the rows are
                        ' added sorted by building, then room.
                        objAdditionalInfo.VCRooms.Add(New ReservationWizardAddVCBookingsRoom With {.RoomID = drvVCRoom("RoomID"), .Description = drvVCRoom("Building") & " - " & drvVCRoom("Room")})
                    Next
                End If

            End If



            Dim frmWizard As New frmReservationWizard(objSelected.ID, objSelected.EventName, objSelected.StatusID, objSelected.EventTypeID, objSelected.ExistingBookingCount, objAdditionalInfo)
            If frmWizard.ShowDialog(MdiParent) = DialogResult.OK Then
                ' A cancelled wizard leaves the tree as it was.
                FillTree()
            End If
            frmWizard.Dispose()
            objSelected = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Adds one or more service order details under the selected ServiceOrderNode. With the
    ''' resource selector setting on, room, equipment and other resource categories go through
    ''' frmResourcePicker in a single dialog. Every other case loops through
    ''' frmServiceOrderDetailEdit, creating one new detail per pass until a stop condition is met.
    ''' </summary>
    Private Sub AddNewBookingDetailItem()
        Dim objSelected As ServiceOrderNode
        Dim objServiceOrderDetail As ServiceOrderDetail
        Dim frmDetail As frmServiceOrderDetailEdit
        Dim blnStop As Boolean
        Try
            Cursor = Cursors.WaitCursor
            objSelected = CType(treSelectedNode, ServiceOrderNode)
            If TELLERASettings.UseResourceSelector Then
                If objSelected.CategoryType = CategoryType.EquipmentResource OrElse objSelected.CategoryType = CategoryType.OtherResource OrElse objSelected.CategoryType = CategoryType.RoomResource Then
                    ' The rate plan comes from the grandparent ReservationNode, and the inventory
                    ' flag and room come from the parent BookingNode.
                    Dim frmPicker As New frmResourcePicker(Me, objSelected, CType(objSelected.Parent.Parent, ReservationNode).RatePlanID, CType(treSelectedNode.Parent, BookingNode).CommitsInventory, CType(objSelected.Parent, BookingNode).RoomID)
                    Dim intSequence As Integer = objSelected.NextSequenceNumber
                    frmPicker.ShowDialog(MdiParent)
                    treNavigator.Focus()
                    objServiceOrderDetail = Nothing
                    ' Conflicts are printed only when the picker reports CheckInventory and the
                    ' global CheckResourceInventory setting is on.
                    If frmPicker.CheckInventory AndAlso TELLERASettings.CheckResourceInventory Then
                        PrintResourceInventoryConflicts(Me, intReservationID, True)
                    End If
                    frmPicker.Dispose()
                    ' The picker path ends here, and the detail-edit loop below is not entered.
                    Exit Sub
                End If
            End If

            frmDetail = Nothing
            While blnStop = False
                ' Each pass builds a fresh detail from the node's current NextSequenceNumber, so
                ' items saved in earlier passes move the sequence forward for later ones.
                objServiceOrderDetail = New ServiceOrderDetail(objSelected.ID, objSelected.NextSequenceNumber, objSelected.CategoryID, objSelected.Category, objSelected.CategoryType, intRatePlanID, objSelected.DefaultTimeInUseMethod, CType(objSelected.Parent, BookingNode).RoomID)
                objServiceOrderDetail.ExternalAttendee = objSelected.Visitor
                ' SetupCount and EstimatedCount fall back to 1 when the count is 0; for example, a
                ' setup count of 25 gives quantity 25 and a count of 0 gives 1. Any other type
                ' keeps the quantity set by the ServiceOrderDetail constructor.
                Select Case objSelected.DefaultQuantityType
                    Case DefaultQuantityType.One
                        objServiceOrderDetail.Quantity = 1
                    Case DefaultQuantityType.SetupCount
                        If CType(objSelected.Parent, BookingNode).SetupCount = 0 Then
                            objServiceOrderDetail.Quantity = 1
                        Else
                            objServiceOrderDetail.Quantity = CType(objSelected.Parent, BookingNode).SetupCount
                        End If
                    Case DefaultQuantityType.EstimatedCount
                        If objSelected.EstimatedCount = 0 Then
                            objServiceOrderDetail.Quantity = 1
                        Else
                            objServiceOrderDetail.Quantity = objSelected.EstimatedCount
                        End If
                End Select

                ' The dialog from the previous pass is disposed before a new one is made, so only
                ' the last dialog is left to dispose after the loop.
                If frmDetail IsNot Nothing Then frmDetail.Dispose()
                frmDetail = New frmServiceOrderDetailEdit(objServiceOrderDetail)
                Select Case objSelected.CategoryType
                    Case CategoryType.EquipmentResource, CategoryType.RoomResource, CategoryType.OtherResource
                        frmDetail.AllowNotesEdit = objSelected.AllowNotesEdit
                        frmDetail.CheckInventory = CType(objSelected.Parent, BookingNode).CommitsInventory
                End Select


                If frmDetail.ShowDialog(MdiParent) = DialogResult.OK Then
                    objSelected.ServiceOrderDetailCount += 1
                    ' The next sequence jumps 100 past the saved one; for example, saving at
                    ' sequence 300 makes the next detail start at 400.
                    objSelected.NextSequenceNumber = frmDetail.Sequence + 100
                    ' Reselects the service order node if it is no longer the selected node, so
                    ' the refreshed child list belongs to it.
                    If treSelectedNode IsNot objSelected Then
                        treNavigator.SelectedNode = objSelected
                        treNavigator.Focus()
                    End If
                    If frmDetail.SubItemsExist Then
                        objSelected.SelectionsExist = True
                    End If
                    objSelected.Refresh = True
                    FillChildList(objSelected)
                    ' Holding Shift, as reported by the dialog, ends the loop after this item;
                    ' otherwise the editor reopens for another item.
                    If frmDetail.ShiftKey Then
                        blnStop = True
                    End If
                    ' Resource and audio-visual categories mark the reservation as having
                    ' chargeable items, and Labor stops the loop after one saved item.
                    Select Case objSelected.CategoryType
                        Case CategoryType.EquipmentResource, CategoryType.RoomResource, CategoryType.OtherResource, CategoryType.AudioVisual
                            CType(objSelected.Parent.Parent, ReservationNode).ChargeableItemsExist = True
                        Case CategoryType.Labor
                            blnStop = True
                    End Select
                Else
                    ' Cancelling the dialog ends the loop without adding a detail.
                    blnStop = True
                End If

                ' Audio-visual entry always stops after one pass, whether or not the dialog was
                ' accepted.
                If objSelected.CategoryType = CategoryType.AudioVisual Then
                    blnStop = True
                End If
            End While
            objServiceOrderDetail = Nothing
            frmDetail.Dispose()
            frmDetail = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
