' Partial form code that acts on whichever navigator tree node is selected: it pushes a course
' date's room to the campus web service and the local database, prints reservation history, opens
' email and alert views, and edits or resets billing reference and PO number allocations. Most
' actions cast treSelectedNode to ReservationNode, BookingNode or ServiceOrderNode and walk up
' Parent to reach the owning reservation. The allocation methods share one sequence: change the
' data, redisplay the grid, count its rows to set the node's split flag and the tab's marker, then
' rebuild the node's children. Errors go to ErrorHandler inside each method instead of propagating
' to the caller.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.TELLERACampusWebService
Imports DataDynamics.ActiveReports.Export.Pdf
Imports TELLERA.Reservations.Functions
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.LocalList
Imports TELLERA.Configuration.Functions

Partial Public Class frmNavigator
    Inherits GenericForm

#Region " Private "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Sets the room of the selected course date, and of every course date cross-listed with it, in
    ''' the campus system through the web service and then in the local database. A failure on one
    ''' course date is logged and does not stop the rest.
    ''' </summary>
    Private Sub UpdateSIS()

        Try

            Dim dac As DataAccessComponent
            Dim coll As SqlClient.SqlParameterCollection
            Dim dvwTimes As DataView
            Dim intRoomID As Integer = 0
            Dim intServices As Integer
            Dim strPublicToken As String = String.Empty
            Dim myWebService As TelleraCampusService
            Dim blnErrors As Boolean

            ' A course date row must be selected, because its ID drives every later call.
            If Me.lvwCourseDates.RowSelected Is Nothing Then

                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            End If

            dac = New DataAccessComponent
            coll = dac.ParameterCollection

            ' The course date ID comes from the cell whose index equals the visible column count.
            ' The same cell is read again for the web service call and for error logging.
            coll.Add("@CourseDatesID", SqlDbType.Int).Value = Me.lvwCourseDates.RowSelected.Cells(Me.lvwCourseDates.ColumnsVisible).Value
            dvwTimes = dac.Retrieve("tellera_RES_Navigator_CourseDatesRooms", "BuildingCode, Room", coll)

            ' The number of candidate rooms decides the path. Zero rooms aborts with a message,
            ' one room is used directly, and two or more open a picker dialog.
            intServices = dvwTimes.Count

            Select Case intServices

                Case 0

                    dvwTimes.Dispose()
                    dac.Dispose()
                    Throw New Exception("Cannot update " & TELLERASettings.SISTitle & ". No corresponding " & TELLERASettings.RoomTitleSingular & " exists in the SIS.", TELLERAException)

                Case 1

                    intRoomID = dvwTimes.Item(0).Item("RoomID")

                Case Else

                    Dim frmTimes As New frmNavigatorCourseDatesRooms(dvwTimes)
                    ' If the picker is cancelled, everything created so far is disposed and the
                    ' method exits quietly without touching either system.
                    If frmTimes.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                        intRoomID = frmTimes.RoomID

                    Else

                        frmTimes.Dispose()
                        frmTimes = Nothing
                        dvwTimes.Dispose()
                        dac.Dispose()

                        Exit Sub

                    End If
                    frmTimes.Dispose()
                    frmTimes = Nothing

            End Select

            ' Get Public Token
            strPublicToken = String.Empty
            ' The endpoint comes from settings before any call is made. Authentication yields the
            ' public token that each UpdateCourseDate call needs.
            myWebService = New TelleraCampusService
            myWebService.Url = TELLERASettings.CampusWebServiceURL

            Try

                ' Network-authenticated users sign in by network ID. Other users sign in with
                ' their user name and decrypted password.
                If TELLERAUser.IALoggedIn Then

                    strPublicToken = GetPublicToken(myWebService.AuthenticateNetworkUser(TELLERAUser.NetworkID))

                Else

                    strPublicToken = GetPublicToken(myWebService.AuthenticateUser(TELLERAUser.UserName, Decrypt(TELLERAUser.Password)))

                End If

            Catch exError As Exception

                ' The real exception is logged without a prompt (False). A generic message is then
                ' thrown, which the outer Catch hands to ErrorHandler, so the user sees one
                ' readable error.
                ErrorHandler(exError, False)
                myWebService.Dispose()
                dvwTimes.Dispose()
                dac.Dispose()
                Throw New Exception("An error occurred while attempting to connect to the " & TELLERASettings.SISTitle & ". See Event Log for details.")

            End Try

            ' Find out if there are any cross listed course dates
            dvwTimes = dac.Retrieve("tellera_CAM_CrossListedCourseDates", coll)
            Try

                ' The web service is updated before the local table. If the web service throws,
                ' the local update for that course date is skipped, so the local table only
                ' changes after the remote call succeeds.
                myWebService.UpdateCourseDate(strPublicToken, Me.lvwCourseDates.RowSelected.Cells(Me.lvwCourseDates.ColumnsVisible).Value, intRoomID)

                ' Update TELLERA
                coll.Add("@RoomID", SqlDbType.Int).Value = intRoomID
                dac.Execute("tellera_CAM_UpdateCourseDatesRoom", coll)
            Catch exError As Exception

                ' blnErrors lets only the first failure reach ErrorHandler. Every failure is still
                ' written by LogWebServiceError with its course date ID and message.
                If Not blnErrors Then

                    ErrorHandler(exError, False)

                End If
                LogWebServiceError(Me.lvwCourseDates.RowSelected.Cells(Me.lvwCourseDates.ColumnsVisible).Value, exError.Message)

                blnErrors = True

            End Try

            ' Each cross-listed course date gets the same intRoomID. For example, a selected date
            ' with two cross-listed dates produces three UpdateCourseDate calls, all with one
            ' room.
            For Each row As DataRowView In dvwTimes

                Try

                    myWebService.UpdateCourseDate(strPublicToken, row("ID"), intRoomID)

                    ' The collection is cleared so each call carries only this row's two
                    ' parameters, not those left from the selected date or the previous row.
                    coll.Clear()
                    coll.Add("@CourseDatesID", SqlDbType.Int).Value = row("ID")
                    coll.Add("@RoomID", SqlDbType.Int).Value = intRoomID
                    dac.Execute("tellera_CAM_UpdateCourseDatesRoom", coll)
                Catch exError As Exception

                    If Not blnErrors Then

                        ErrorHandler(exError, False)

                    End If
                    LogWebServiceError(row("ID"), exError.Message)

                    blnErrors = True

                End Try

            Next

            ' One summary message is shown however many updates failed. The details are in the
            ' log.
            If blnErrors Then

                MessageBox.Show("An error occurred while attempting to update the " & TELLERASettings.SISTitle & ". See Event Log for details.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

            myWebService.Dispose()
            dvwTimes.Dispose()
            dac.Dispose()
            coll = Nothing

            ' SetCourseInfo runs after the updates, including when some of them failed.
            SetCourseInfo()

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the reservation history report from tellera_RES_NavigatorHistory, newest entries
    ''' first ("Date DESC"), and runs it through the base form's report machinery.
    ''' </summary>
    Private Sub PrintHistory()
        Dim objReservation As Reservation
        Dim rptReport As rptNavigatorHistory
        Dim dvwHistory As DataView
        Dim dac As DataAccessComponent
        Dim coll As SqlClient.SqlParameterCollection

        Try

            objReservation = New Reservation
            rptReport = New rptNavigatorHistory

            dac = New DataAccessComponent
            coll = dac.ParameterCollection
            coll.Add("@ReservationID", SqlDbType.Int).Value = Me.intReservationID

            dvwHistory = dac.Retrieve("tellera_RES_NavigatorHistory", "Date DESC", coll)
            ' The component is disposed right after the read. The DataView is used on its own from
            ' here on.
            dac.Dispose()

            ' An empty history raises a user-facing exception, so the report never runs with no
            ' rows.
            If dvwHistory.Count = 0 Then

                Throw New Exception("No data to print.", TELLERAException)

            Else

                ' format details field
                SetHistoryFields(dvwHistory, False)

                For Each drvHistory As DataRowView In dvwHistory

                    ' Each token is replaced only when its source column is not null, so a null
                    ' column leaves its token as literal text. For example, "%TimeStart%" becomes
                    ' the start time in the user's time format when TimeStart has a value.
                    If Not IsNull(drvHistory("TimeBookingStart")) Then

                        drvHistory("LevelDescription") = drvHistory("LevelDescription").ToString.Replace("%BookingDate%", Format(drvHistory("TimeBookingStart"), TELLERAUser.FormatDateShortPlusDay))
                        drvHistory("LevelDescription") = drvHistory("LevelDescription").ToString.Replace("%TimeBookingStart%", Format(drvHistory("TimeBookingStart"), TELLERAUser.FormatTime))

                    End If
                    If Not IsNull(drvHistory("TimeStart")) Then

                        drvHistory("LevelDescription") = drvHistory("LevelDescription").ToString.Replace("%TimeStart%", Format(drvHistory("TimeStart"), TELLERAUser.FormatTime))

                    End If
                    If Not IsNull(drvHistory("DateAdded")) Then

                        drvHistory("LevelDescription") = drvHistory("LevelDescription").ToString.Replace("%DateAdded%", Format(drvHistory("DateAdded"), TELLERAUser.FormatDateShortPlusDay))

                    End If

                Next

            End If

            ' The reservation is loaded only to give the report header its group and event names.
            objReservation.Load(Me.intReservationID)

            rptReport.ReservationID = Me.intReservationID
            rptReport.GroupName = objReservation.GroupName
            rptReport.EventName = objReservation.EventName

            MyBase.Report = rptReport
            MyBase.ReportDataSource = dvwHistory
            MyBase.RunReport()

            dac = Nothing
            coll = Nothing

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the selected email row in a read-only viewer dialog. The message is loaded by the ID
    ''' in cell 9 of the grid row.
    ''' </summary>
    Private Sub ViewEmailMessage()
        Dim objMessage As EmailMessage
        Dim drvMessage As DataGridViewRow

        Try

            If Me.dgvEmail.RowSelected Is Nothing Then

                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            End If
            ' The wait cursor is set only after the selection check. The Finally block restores
            ' the default cursor on every path, including errors.
            Me.Cursor = Cursors.WaitCursor

            objMessage = New EmailMessage
            drvMessage = Me.dgvEmail.RowSelected

            objMessage.Load(drvMessage.Cells(9).Value)

            Dim frmEmail As New frmEmailView(objMessage)
            frmEmail.ShowDialog(Me.MdiParent)
            frmEmail.Dispose()

        Catch exError As Exception

            ErrorHandler(exError)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Opens the reminders/comments dialog for a reservation or booking node. A reservation passes
    ''' its event type, first booking and ID, and a booking passes its start time, ID and
    ''' reservation ID.
    ''' </summary>
    Private Sub AddRemindersComments()

        Try

            Dim objForm As frmAddRemindersComments

            If TypeOf Me.treSelectedNode Is ReservationNode Then

                objForm = New frmAddRemindersComments(Me.treSelectedNode.Text, CType(Me.treSelectedNode, ReservationNode).EventTypeID, CType(Me.treSelectedNode, ReservationNode).FirstBooking, CType(Me.treSelectedNode, ReservationNode).ID)

            ElseIf TypeOf Me.treSelectedNode Is BookingNode Then

                objForm = New frmAddRemindersComments(Me.treSelectedNode.Text, CType(Me.treSelectedNode, BookingNode).TimeBookingStart, CType(Me.treSelectedNode, BookingNode).ID, CType(Me.treSelectedNode, BookingNode).ReservationID)

            End If

            ' The tree is refilled only when the dialog returns OK.
            If objForm.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                MessageBox.Show("Changes made successfully.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillTree()

            End If

            objForm.Dispose()
            objForm = Nothing

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the booking form as a non-modal MDI child for the selected node. A node that is not a
    ''' BookingNode fails the cast, and ErrorHandler reports it.
    ''' </summary>
    Private Sub GoToBook()
        Try

            Dim frmChild As New frmBook(CType(Me.treSelectedNode, BookingNode))
            frmChild.MdiParent = Me.MdiParent
            frmChild.Show()

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' Edits the selections of a service order detail node in a modal dialog keyed by its
    ''' ResourceID.
    ''' </summary>
    Private Sub EditSelections()

        Try

            Dim objChild As New frmSelections(CType(Me.treSelectedNode, ServiceOrderDetailNode).ResourceID)
            objChild.ServiceOrderDetailID = CType(Me.treSelectedNode, ServiceOrderDetailNode).ID
            If objChild.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                ' On OK the node's Refresh flag is set before DisplaySelections, so the display
                ' reloads instead of reusing cached data.
                CType(Me.treSelectedNode, ServiceOrderDetailNode).Refresh = True
                DisplaySelections(Me.treSelectedNode)

            End If
            objChild.Dispose()

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' Enabling tmrFromBook hands the work to that timer's Tick event instead of doing it inside
    ''' this call.
    ''' </summary>
    Public Sub SetFocus()

        Try

            tmrFromBook.Enabled = True

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' Opening the editor depends on the edit button being enabled, so any caller only gets the
    ''' editor when the button itself would allow it.
    ''' </summary>
    Private Sub EditBillingReferenceAllocation()

        If btnBillingReferenceAllocationEdit.Enabled Then

            EditSplitBilling(SplitBillingMode.BillingReference)

        End If

    End Sub

    Private Sub EditPONumberAllocation()

        If btnPONumberAllocationEdit.Enabled Then

            EditSplitBilling(SplitBillingMode.PONumber)

        End If

    End Sub

    ''' <summary>
    ''' Opens the split-billing dialog for the selected reservation, booking or service order, in
    ''' either billing reference or PO number mode. It then recomputes whether the node is split.
    ''' </summary>
    Private Sub EditSplitBilling(ByVal intMode As SplitBillingMode)
        Dim intRecID As Integer
        Dim intParentID As Integer
        Dim enmParentType As ParentType

        Try

            Dim dvwAllocation As DataView
            Dim strLabel As String = String.Empty

            ' intRecID is always the owning reservation's GroupID, reached through one Parent for
            ' a booking and two for a service order. intParentID is the selected node's own ID.
            If TypeOf Me.treSelectedNode Is ReservationNode Then

                intRecID = CType(Me.treSelectedNode, ReservationNode).GroupID
                intParentID = CType(Me.treSelectedNode, ReservationNode).ID
                enmParentType = ParentType.Reservation
                strLabel = Me.treSelectedNode.Text

            ElseIf TypeOf Me.treSelectedNode Is BookingNode Then

                intRecID = CType(Me.treSelectedNode.Parent, ReservationNode).GroupID
                intParentID = CType(Me.treSelectedNode, BookingNode).ID
                enmParentType = ParentType.Booking
                ' The label lists the path from reservation down to the node, one line per level.
                ' For example, a booking shows the reservation text, then the booking text with
                ' "(Booking No. n)".
                strLabel = Me.treSelectedNode.Parent.Text & ControlChars.NewLine & _
                    Me.treSelectedNode.Text & " (Booking No. " & CType(Me.treSelectedNode, BookingNode).ID & ")"

            ElseIf TypeOf Me.treSelectedNode Is ServiceOrderNode Then

                intRecID = CType(Me.treSelectedNode.Parent.Parent, ReservationNode).GroupID
                intParentID = CType(Me.treSelectedNode, ServiceOrderNode).ID
                enmParentType = ParentType.ServiceOrder
                ' Housing service orders are labelled without the "(Service Order No. …)" suffix
                ' that other categories get.
                If CType(Me.treSelectedNode, ServiceOrderNode).CategoryType = CategoryType.Housing Then

                    strLabel = Me.treSelectedNode.Parent.Parent.Text & ControlChars.NewLine & _
                    Me.treSelectedNode.Parent.Text & " (Booking No. " & CType(Me.treSelectedNode.Parent, BookingNode).ID & ")" & ControlChars.NewLine & _
                    Me.treSelectedNode.Text

                Else

                    strLabel = Me.treSelectedNode.Parent.Parent.Text & ControlChars.NewLine & _
                    Me.treSelectedNode.Parent.Text & " (Booking No. " & CType(Me.treSelectedNode.Parent, BookingNode).ID & ")" & ControlChars.NewLine & _
                    Me.treSelectedNode.Text & " (Service Order No. " & CType(Me.treSelectedNode, ServiceOrderNode).ID & ")"
                End If

            End If

            ' The dialog receives the grid's current DataView for the chosen mode as its starting
            ' allocation.
            If intMode = SplitBillingMode.BillingReference Then

                dvwAllocation = CType(Me.dgvBillingReferenceAllocation.DataSource, DataView)

            Else

                dvwAllocation = CType(Me.dgvPONumberAllocation.DataSource, DataView)

            End If

            Dim frmAllocation As New frmSplitBillingAllocation(intRecID, intParentID, enmParentType, intMode, dvwAllocation, strLabel)
            If frmAllocation.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                ' The grid is redisplayed only on OK. A cancelled dialog leaves the existing
                ' binding in place.
                If intMode = SplitBillingMode.BillingReference Then

                    DisplayBillingReferenceAllocations(treSelectedNode)

                Else

                    DisplayPONumberAllocations(treSelectedNode)

                End If

            End If

            frmAllocation.Dispose()

            ' The DataSource is read again because the Display call above may have rebound the
            ' grid to a new DataView.
            If intMode = SplitBillingMode.BillingReference Then

                dvwAllocation = CType(Me.dgvBillingReferenceAllocation.DataSource, DataView)

            Else

                dvwAllocation = CType(Me.dgvPONumberAllocation.DataSource, DataView)

            End If
            ' Two or more allocation rows count as split. For example, 2 rows give True and 1 row
            ' gives False.
            Dim blnSplit As Boolean = (dvwAllocation.Count > 1)

            If TypeOf Me.treSelectedNode Is ReservationNode Then

                If intMode = SplitBillingMode.BillingReference Then

                    CType(Me.treSelectedNode, ReservationNode).BRAllocation = blnSplit

                Else

                    CType(Me.treSelectedNode, ReservationNode).POAllocation = blnSplit

                End If

            ElseIf TypeOf Me.treSelectedNode Is BookingNode Then

                If intMode = SplitBillingMode.BillingReference Then

                    CType(Me.treSelectedNode, BookingNode).BRAllocation = blnSplit

                Else

                    CType(Me.treSelectedNode, BookingNode).POAllocation = blnSplit

                End If

            ElseIf TypeOf Me.treSelectedNode Is ServiceOrderNode Then

                If intMode = SplitBillingMode.BillingReference Then

                    CType(Me.treSelectedNode, ServiceOrderNode).BRAllocation = blnSplit

                Else

                    CType(Me.treSelectedNode, ServiceOrderNode).POAllocation = blnSplit

                End If

            End If

            ' The tab title gets or loses its "*" marker to match the split flag.
            If intMode = SplitBillingMode.BillingReference Then

                SetBillingReferenceAllocationTab(blnSplit)

            Else

                SetPONumberAllocationTab(blnSplit)

            End If

            ' Setting Refresh before BuildChildNodes makes the node rebuild its children from
            ' current data.
            Me.treSelectedNode.Refresh = True
            Me.treSelectedNode.BuildChildNodes()

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' After confirmation, resets the billing reference or PO number allocation of the selected
    ''' node through the matching stored procedure. It then updates the grid, split flag, tab marker
    ''' and child nodes in the same way as EditSplitBilling.
    ''' </summary>
    Private Sub ResetAllocation(ByVal intMode As SplitBillingMode)
        Dim intRecID As Integer
        Dim enmParentType As ParentType

        Try

            Dim strType As String = String.Empty
            Dim strMode As String = String.Empty

            If TypeOf Me.treSelectedNode Is ReservationNode Then

                ' Unlike EditSplitBilling, @ID here is the selected node's own ID, not the
                ' reservation's GroupID. @Type tells the procedure which kind of record it is.
                intRecID = CType(Me.treSelectedNode, ReservationNode).ID
                enmParentType = ParentType.Reservation
                strType = "Reservation"

            ElseIf TypeOf Me.treSelectedNode Is BookingNode Then

                intRecID = CType(Me.treSelectedNode, BookingNode).ID
                enmParentType = ParentType.Booking
                strType = "Booking"

            ElseIf TypeOf Me.treSelectedNode Is ServiceOrderNode Then

                intRecID = CType(Me.treSelectedNode, ServiceOrderNode).ID
                enmParentType = ParentType.ServiceOrder
                strType = "Service Order"

            End If

            If intMode = SplitBillingMode.BillingReference Then

                strMode = TELLERASettings.BillingReferenceTitleSingular

            Else

                strMode = TELLERASettings.PONumberTitle

            End If

            ' Answering No exits before any database change.
            If MessageBox.Show("Are you sure you want to Reset the " & strMode & " Allocation on the selected " & strType & "?", "Reset " & strMode & " Allocation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then

                Exit Sub

            End If

            ' Update the table
            Dim dac As New DataAccessComponent
            Dim coll As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim strProc As String = String.Empty

            ' The procedure is called with EditType.Reset. The mode decides which allocation
            ' procedure receives the parameters.
            coll.Add("@EditType", SqlDbType.Int).Value = EditType.Reset
            coll.Add("@Type", SqlDbType.Int).Value = enmParentType
            coll.Add("@ID", SqlDbType.Int).Value = intRecID

            If intMode = SplitBillingMode.BillingReference Then

                strProc = "tellera_RES_BillingReferenceAllocation"

            Else

                strProc = "tellera_RES_PONumberAllocation"

            End If
            dac.Execute(strProc, coll)
            dac.Dispose()
            coll = Nothing

            ' The grid is redisplayed before its row count is read, so blnSplit reflects the state
            ' after the reset.
            If intMode = SplitBillingMode.BillingReference Then

                DisplayBillingReferenceAllocations(treSelectedNode)

            Else

                DisplayPONumberAllocations(treSelectedNode)

            End If

            Dim dvwAllocations As DataView

            If intMode = SplitBillingMode.BillingReference Then

                dvwAllocations = CType(Me.dgvBillingReferenceAllocation.DataSource, DataView)

            Else

                dvwAllocations = CType(Me.dgvPONumberAllocation.DataSource, DataView)

            End If

            ' After a reset, a single remaining row clears the split flag and the tab's "*".
            Dim blnSplit As Boolean = (dvwAllocations.Count > 1)

            If TypeOf Me.treSelectedNode Is ReservationNode Then

                If intMode = SplitBillingMode.BillingReference Then

                    CType(Me.treSelectedNode, ReservationNode).BRAllocation = blnSplit

                Else

                    CType(Me.treSelectedNode, ReservationNode).POAllocation = blnSplit

                End If

            ElseIf TypeOf Me.treSelectedNode Is BookingNode Then

                If intMode = SplitBillingMode.BillingReference Then

                    CType(Me.treSelectedNode, BookingNode).BRAllocation = blnSplit

                Else

                    CType(Me.treSelectedNode, BookingNode).POAllocation = blnSplit

                End If

            ElseIf TypeOf Me.treSelectedNode Is ServiceOrderNode Then

                If intMode = SplitBillingMode.BillingReference Then

                    CType(Me.treSelectedNode, ServiceOrderNode).BRAllocation = blnSplit

                Else

                    CType(Me.treSelectedNode, ServiceOrderNode).POAllocation = blnSplit

                End If

            End If

            If intMode = SplitBillingMode.BillingReference Then

                SetBillingReferenceAllocationTab(blnSplit)

            Else

                SetPONumberAllocationTab(blnSplit)

            End If

            Me.treSelectedNode.Refresh = True
            Me.treSelectedNode.BuildChildNodes()

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' The three email actions cast the selected node to ReservationNode and pass the group,
    ''' contact or web user address to SendEmail.
    ''' </summary>
    Private Sub EmailGroup()

        SendEmail(CType(Me.treSelectedNode, ReservationNode).GroupEmailAddress)

    End Sub

    Private Sub EmailContact()

        SendEmail(CType(Me.treSelectedNode, ReservationNode).EmailAddress)

    End Sub

    Private Sub EmailWebUser()

        SendEmail(CType(Me.treSelectedNode, ReservationNode).WebUserEmailAddress)

    End Sub

    Private Sub SendEmail(ByVal strEmailAddress As String)

        Try

            ' Opening the email window is left to the MDI parent, which must be a BaseForm for the
            ' cast to succeed.
            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).OpenEmail(strEmailAddress)

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' The default call is silent when there are no alerts (blnNoMessage True) and shows only
    ''' alerts scoped to the selection (blnShowAll False).
    ''' </summary>
    Private Sub OpenAlerts()

        OpenAlerts(True, False)

    End Sub

    ''' <summary>
    ''' Finds the reservation that owns the selected node, plus booking and service order IDs where
    ''' they apply. It then shows alerts for that scope, or all alerts for the reservation.
    ''' </summary>
    Private Sub OpenAlerts(ByVal blnNoMessage As Boolean, ByVal blnShowAll As Boolean)
        Dim objReservation As ReservationNode
        Dim intBookingID As Integer
        Dim intOrderID As Integer

        Try

            objReservation = Nothing

            ' Pending UI messages are processed before the tree selection is read.
            Application.DoEvents()

            If TypeOf Me.treSelectedNode Is ReservationNode Then

                objReservation = CType(treSelectedNode, ReservationNode)

            ElseIf TypeOf Me.treSelectedNode Is BookingNode Then

                objReservation = CType(Me.treSelectedNode.Parent, ReservationNode)
                intBookingID = CType(Me.treSelectedNode, BookingNode).ID

            ElseIf TypeOf Me.treSelectedNode Is ServiceOrderNode Then

                objReservation = CType(Me.treSelectedNode.Parent.Parent, ReservationNode)
                intBookingID = CType(Me.treSelectedNode, ServiceOrderNode).BookingID
                intOrderID = CType(Me.treSelectedNode, ServiceOrderNode).ID

            Else

                ' For any other node type, ancestors are walked until one is a reservation,
                ' booking or service order. The IDs are then taken at that level.
                Dim tnParent As NavigatorNode
                tnParent = CType(Me.treSelectedNode.Parent, NavigatorNode)

                While objReservation Is Nothing

                    If TypeOf tnParent Is ReservationNode Then

                        objReservation = CType(tnParent, ReservationNode)

                    ElseIf TypeOf tnParent Is BookingNode Then

                        objReservation = CType(tnParent.Parent, ReservationNode)
                        intBookingID = CType(tnParent, BookingNode).ID

                    ElseIf TypeOf tnParent Is ServiceOrderNode Then

                        objReservation = CType(tnParent.Parent.Parent, ReservationNode)
                        intBookingID = CType(tnParent, ServiceOrderNode).BookingID
                        intOrderID = CType(tnParent, ServiceOrderNode).ID

                    Else

                        tnParent = CType(tnParent.Parent, NavigatorNode)

                    End If

                End While

            End If

            ' Booking and order IDs stay 0 when the owner is a reservation node. The "no alerts"
            ' box appears only when blnNoMessage is False.
            If objReservation Is Nothing OrElse Not AlertsExist(objReservation.GroupID, objReservation.BillToGroupID, objReservation.ID, intBookingID, intOrderID) Then

                If Not blnNoMessage Then

                    MessageBox.Show("There are no Alerts to display.", "Alerts", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            ElseIf blnShowAll Then

                ' The show-all overload of DisplayAlerts is called with True in place of the
                ' booking and order IDs, so those IDs do not narrow the result.
                With objReservation

                    DisplayAlerts(.GroupID, .BillToGroupID, .ID, True)

                End With

            Else

                With objReservation

                    DisplayAlerts(.GroupID, .BillToGroupID, .ID, intBookingID, intOrderID)

                End With

            End If

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

    ''' <summary>
    ''' Sets the tab title from the configured singular title plus " Allocation", with a trailing
    ''' "*" when split. For example, True gives "… Allocation*".
    ''' </summary>
    Private Sub SetBillingReferenceAllocationTab(ByVal blnBRAllocation As Boolean)

        Try

            Me.tabBillingReferenceAllocation.Text = TELLERASettings.BillingReferenceTitleSingular & " Allocation" & IIf(blnBRAllocation, "*", String.Empty)

        Catch exError As Exception

            ErrorHandler(exError)

        End Try

    End Sub

#End Region

End Class
