' Represents one reservation as a navigator tree node. LoadReservation fills its fields and child
' counts from the tellera_RES_Navigator_Reservation procedure. BuildChildNodes then calls
' SetBookings to fetch or reuse a cached DataView of bookings, filtered by the ShowDeleted,
' ShowCancelled and ShowOld settings, and adds static nodes such as Properties, Comments and
' History followed by one BookingNode per visible row. The shared list of booking IDs switches
' between a full rebuild, when it is empty or holds every booking, and a partial refresh that
' reuses, updates or removes only the listed booking nodes. intID, set only by LoadReservation,
' keys every query and child node, so loading must come before building.
Imports System.Windows.Forms
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals

Public Class ReservationNode
    Inherits NavigatorNode

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Chains to the parameterless constructor for the image setup, then registers this node with
    ''' the given container.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Default image indexes for the reservation node in its unselected and selected states;
        ' nothing else in this class changes them.
        Me.ImageIndex = 0
        Me.SelectedImageIndex = 1
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()

    End Sub

#End Region

#Region " Disposal Code "

#End Region

#Region " Class Variables "

    ''' <summary>
    ''' Set only by LoadReservation from the ID column; it keys the booking query in SetBookings and
    ''' is copied as ReservationID onto every child node.
    ''' </summary>
    Private intID As Integer
    Private intRatePlanID As Integer
    ''' <summary>
    ''' These child counts come from LoadReservation or the matching Update method; when ShowDeleted
    ''' was on at load time, reminders, comments, user defined fields, bookings and attendees
    ''' include deleted items.
    ''' </summary>
    Private intReminders As Integer
    Private intComments As Integer
    Private intAttachments As Integer
    Private intUserDefinedFields As Integer
    Private intEmails As Integer
    ''' <summary>
    ''' Starts as the loaded booking total, but SetBookings overwrites it with the number of rows
    ''' visible under the current RowFilter. BuildChildNodes compares it with the refresh list size
    ''' to choose a full or partial rebuild.
    ''' </summary>
    Private intBookings As Integer
    ''' <summary>
    ''' Filled only by UpdateBookings: the number of rows with the cancelled status type, and the
    ''' number dated before the booking lock date.
    ''' </summary>
    Private intCanceledBookings As Integer
    Private intOldBookings As Integer
    ''' <summary>
    ''' Non-deleted booking total from the Bookings column, so deleted bookings counted under
    ''' ShowDeleted never raise it; the BookingCount setter also overwrites it.
    ''' </summary>
    Private intExistingBookings As Integer
    Private intStatusID As Integer
    Private intAttendees As Integer
    Private intTransactions As Integer
    Private intEventTypeID As Integer
    Private intGroupID As Integer
    Private intBillToGroupID As Integer
    Private intNotificationRuleID As Integer
    Private intCourseID As Integer
    Private intActualEnrollment As Integer

    ''' <summary>
    ''' Bookings for this reservation, fetched by SetBookings and reused until Refresh is set. Its
    ''' RowFilter normally holds the visibility filter, and BuildChildNodes and UpdateBookings swap
    ''' it temporarily.
    ''' </summary>
    Private dvwBookings As DataView

    ''' <summary>
    ''' Set by SetBookings when the visibility filter text changes; BuildChildNodes treats it as a
    ''' reason to rebuild and clears it.
    ''' </summary>
    Private blnRebuildChildNodes As Boolean
    Private blnChargeableItemsExist As Boolean
    Private blnChargableCategoryAccess As Boolean
    Private blnInvoicedItemsExist As Boolean
    Private blnShowCourseInfo As Boolean
    Private blnCrossListed As Boolean

    ''' <summary>
    ''' True when the reservation has history rows, from LoadReservation or UpdateHistory; it gates
    ''' the History child node.
    ''' </summary>
    Private blnHistory As Boolean
    Private strEventName As String
    Private strGroup As String
    Private strContact As String
    Private strPhone As String
    Private strEmailAddress As String
    Private strStatus As String
    Private strRatePlan As String
    Private strEventCoordinator As String
    Private strSalesperson As String
    Private strPAMID As String
    Private strBillToGroup As String
    Private strPhoneLabel As String

    ''' <summary>
    ''' Earliest and latest date among non-deleted bookings. They are loaded from the reservation
    ''' row, then recomputed by SetBookings, without time of day, each time it fetches bookings.
    ''' </summary>
    Private dteFirstBooking As Date
    Private dteLastBooking As Date

    ''' <summary>
    ''' Booking IDs to refresh on the next BuildChildNodes, filled by callers through
    ''' RefreshBookingIDs. An empty list, or one holding every booking, means a full rebuild; a
    ''' shorter list reloads only those bookings. BuildChildNodes clears it at the end.
    ''' </summary>
    Private aintBookingIDs As New ArrayList

    ''' <summary>
    ''' Helper nodes created on the first UpdateHistory or UpdateEmails call and reused for later
    ''' counts; this class never adds them to the tree.
    ''' </summary>
    Private treHistoryNode As HistoryNode
    Private treEmailNode As EmailNode

    Private _GroupEmailAddress As String
    Private _WebUserEmailAddress As String
    Private _WebUser As String
    Private _WebRequestID As Integer
    Private _Alerts As Boolean
    Private _MultipleTimeZones As Boolean
    Private _KeepVCTogether As Boolean


#End Region

#Region " Methods and Properties "

    '#########################################################################
    'Properties
    '#########################################################################
#Region " Properties "

    ''' <summary>
    ''' Read-only to callers; only LoadReservation assigns the value.
    ''' </summary>
    ReadOnly Property ID() As Integer
        Get
            Return intID
        End Get
    End Property


    Property RatePlanID() As Integer
        Get
            Return intRatePlanID
        End Get
        Set(ByVal Value As Integer)
            intRatePlanID = Value
        End Set
    End Property

    Property StatusID() As Integer
        Get
            Return intStatusID
        End Get
        Set(ByVal Value As Integer)
            intStatusID = Value
        End Set
    End Property

    Property EventName() As String
        Get
            Return strEventName
        End Get
        Set(ByVal Value As String)
            strEventName = Value
        End Set
    End Property

    Property Group() As String
        Get
            Return strGroup
        End Get
        Set(ByVal Value As String)
            strGroup = Value
        End Set
    End Property

    Property Contact() As String
        Get
            Return strContact
        End Get
        Set(ByVal Value As String)
            strContact = Value
        End Set
    End Property

    Property Phone() As String
        Get
            Return strPhone
        End Get
        Set(ByVal Value As String)
            strPhone = Value
        End Set
    End Property

    Property EmailAddress() As String
        Get
            Return strEmailAddress
        End Get
        Set(ByVal Value As String)
            strEmailAddress = Value
        End Set
    End Property

    Property GroupEmailAddress() As String
        Get
            Return _GroupEmailAddress
        End Get
        Set(ByVal value As String)
            _GroupEmailAddress = value
        End Set
    End Property

    Property WebUserEmailAddress() As String
        Get
            Return _WebUserEmailAddress
        End Get
        Set(ByVal value As String)
            _WebUserEmailAddress = value
        End Set
    End Property


    Property RatePlan() As String
        Get
            Return strRatePlan
        End Get
        Set(ByVal Value As String)
            strRatePlan = Value
        End Set
    End Property

    Property Status() As String
        Get
            Return strStatus
        End Get
        Set(ByVal Value As String)
            strStatus = Value
        End Set
    End Property

    Property EventCoordinator() As String
        Get
            Return strEventCoordinator
        End Get
        Set(ByVal Value As String)
            strEventCoordinator = Value
        End Set
    End Property

    Property Salesperson() As String
        Get
            Return strSalesperson
        End Get
        Set(ByVal Value As String)
            strSalesperson = Value
        End Set
    End Property


    Property WebUser() As String
        Get
            Return _WebUser
        End Get
        Set(ByVal value As String)
            _WebUser = value
        End Set
    End Property

    Property EventTypeID() As Integer
        Get
            Return intEventTypeID
        End Get
        Set(ByVal Value As Integer)
            intEventTypeID = Value
        End Set
    End Property

    Property GroupID() As Integer
        Get
            Return intGroupID
        End Get
        Set(ByVal Value As Integer)
            intGroupID = Value
        End Set
    End Property

    Property BillToGroupID() As Integer
        Get
            Return intBillToGroupID
        End Get
        Set(ByVal Value As Integer)
            intBillToGroupID = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only counts change only through LoadReservation or the Update methods further down.
    ''' </summary>
    ReadOnly Property ReminderCount() As Integer
        Get
            Return intReminders
        End Get
    End Property

    ReadOnly Property CommentCount() As Integer
        Get
            Return intComments
        End Get
    End Property

    ReadOnly Property AttachmentCount() As Integer
        Get
            Return intAttachments
        End Get
    End Property

    ReadOnly Property UserDefinedFieldCount() As Integer
        Get
            Return intUserDefinedFields
        End Get
    End Property

    ReadOnly Property History() As Boolean
        Get
            Return blnHistory
        End Get
    End Property

    ReadOnly Property EmailCount() As Integer
        Get
            Return intEmails
        End Get
    End Property

    ReadOnly Property AttendeeCount() As Integer
        Get
            Return intAttendees
        End Get
    End Property

    ReadOnly Property TransactionCount() As Integer
        Get
            Return intTransactions
        End Get
    End Property

    ''' <summary>
    ''' Setting the booking count also resets the existing-booking count to the same value, so set
    ''' ExistingBookingCount afterwards when the two must differ.
    ''' </summary>
    Property BookingCount() As Integer
        Get
            Return intBookings
        End Get
        Set(ByVal Value As Integer)
            intBookings = Value
            intExistingBookings = Value
        End Set
    End Property

    Property ExistingBookingCount() As Integer
        Get
            Return intExistingBookings
        End Get
        Set(ByVal Value As Integer)
            intExistingBookings = Value
        End Set
    End Property

    Property FirstBooking() As Date
        Get
            Return dteFirstBooking
        End Get
        Set(ByVal Value As Date)
            dteFirstBooking = Value
        End Set
    End Property

    Property LastBooking() As Date
        Get
            Return dteLastBooking
        End Get
        Set(ByVal Value As Date)
            dteLastBooking = Value
        End Set
    End Property

    Property ChargeableItemsExist() As Boolean
        Get
            Return blnChargeableItemsExist
        End Get
        Set(ByVal Value As Boolean)
            blnChargeableItemsExist = Value
        End Set
    End Property

    Property ChargableCategoryAccess() As Boolean
        Get
            Return blnChargableCategoryAccess
        End Get
        Set(ByVal Value As Boolean)
            blnChargableCategoryAccess = Value
        End Set
    End Property

    ReadOnly Property InvoicedItemsExist() As Boolean
        Get
            Return blnInvoicedItemsExist
        End Get
    End Property

    ReadOnly Property ShowCourseInfo() As Boolean
        Get
            Return blnShowCourseInfo
        End Get
    End Property

    ReadOnly Property CrossListed() As Boolean
        Get
            Return blnCrossListed
        End Get
    End Property

    ''' <summary>
    ''' Returns the live list, not a copy: callers add booking IDs to it before calling
    ''' BuildChildNodes so that only those bookings are refreshed.
    ''' </summary>
    ReadOnly Property RefreshBookingIDs() As ArrayList
        Get
            Return aintBookingIDs
        End Get
    End Property


    ReadOnly Property PAMID() As String
        Get
            Return strPAMID
        End Get
    End Property

    Property BillToGroup() As String
        Get
            Return strBillToGroup
        End Get
        Set(ByVal Value As String)
            strBillToGroup = Value
        End Set
    End Property

    Property PhoneLabel() As String
        Get
            Return strPhoneLabel
        End Get
        Set(ByVal Value As String)
            strPhoneLabel = Value
        End Set
    End Property

    Property NotificationRuleID() As Integer
        Get
            Return intNotificationRuleID
        End Get
        Set(value As Integer)
            intNotificationRuleID = value
        End Set
    End Property

    ReadOnly Property CourseID() As Integer
        Get
            Return intCourseID
        End Get
    End Property

    ReadOnly Property ActualEnrollment() As Integer
        Get
            Return intActualEnrollment
        End Get
    End Property

    Public Property WebRequestID As Integer
        Get
            Return _WebRequestID
        End Get
        Set(value As Integer)
            _WebRequestID = value
        End Set
    End Property

    Public Property Alerts As Boolean
        Get
            Return _Alerts
        End Get
        Set(value As Boolean)
            _Alerts = value
        End Set
    End Property

    ''' <summary>
    ''' Tag Excel spreadsheet with MultipleTimeZones icon when true
    ''' </summary>
    ''' <returns>MultipleTimeZones</returns>
    Public Property MultipleTimeZones As Boolean
        Get
            Return _MultipleTimeZones
        End Get
        Set(ByVal Value As Boolean)
            _MultipleTimeZones = Value
        End Set
    End Property

    ''' <summary>
    ''' Should VC bookings be kept together
    ''' </summary>
    ''' <returns>VCKeepTogether</returns>
    ''' <remarks>
    ''' Allows administrators to configure a reservation setting such that all VCs and VC bookings for a reservation should stay together on the same day.
    ''' </remarks>
    Public Property KeepVCTogether() As Boolean
        Get
            Return _KeepVCTogether
        End Get
        Set(ByVal Value As Boolean)
            _KeepVCTogether = Value
        End Set
    End Property




    Private _CRN As String
    Public Property CRN() As String
        Get
            Return _CRN
        End Get
        Set(value As String)
            _CRN = value
        End Set
    End Property


    Private _VideoConference As Boolean
    Public Property VideoConference() As Boolean
        Get
            Return _VideoConference
        End Get
        Set(value As Boolean)
            _VideoConference = value
        End Set
    End Property

    Private _BRAllocation As Boolean
    Public Property BRAllocation() As Boolean
        Get
            Return _BRAllocation
        End Get
        Set(value As Boolean)
            _BRAllocation = value
        End Set
    End Property


    Private _POAllocation As Boolean
    Public Property POAllocation() As Boolean
        Get
            Return _POAllocation
        End Get
        Set(ByVal value As Boolean)
            _POAllocation = value
        End Set
    End Property

    Private _ConferenceCode As String
    Public Property ConferenceCode() As String
        Get
            Return _ConferenceCode
        End Get
        Set(value As String)
            _ConferenceCode = value
        End Set
    End Property

#End Region


    '#########################################################################
    'Build Navigation
    '#########################################################################
#Region " Build Navigation "
    ''' <summary>
    ''' Passes False so SetBookings always runs, which recomputes the visibility filter and the
    ''' visible booking count.
    ''' </summary>
    Public Overrides Sub BuildChildNodes()
        BuildChildNodes(False)
    End Sub

    ''' <summary>
    ''' blnBookingsSet lets a caller whose bookings are already set skip SetBookings while the view
    ''' exists. Nothing happens unless a rebuild is flagged, Refresh is set, the first child is a
    ''' BlankNode placeholder, or no bookings have been fetched yet.
    ''' </summary>
    Public Overloads Sub BuildChildNodes(ByVal blnBookingsSet As Boolean)

        Dim intStaticNodeCount As Integer
        Dim treTempNode As NavigatorNode
        Dim treBookingNode As BookingNode
        Dim dr As DataRowView
        Dim aobjAdditionalNodes As New ArrayList
        Dim strFilter As String
        Dim strSaveFilter As String

        If blnRebuildChildNodes OrElse Refresh OrElse TypeOf FirstNode Is BlankNode OrElse dvwBookings Is Nothing Then

            ' SetBookings refetches only when the view is missing or Refresh is set; otherwise it
            ' just reapplies the visibility filter.
            If dvwBookings Is Nothing OrElse Not blnBookingsSet Then
                SetBookings()
            End If

            ' Cleared here because this rebuild consumes any filter change that SetBookings just
            ' flagged.
            blnRebuildChildNodes = False


            'Add the static child nodes
            If aintBookingIDs.Count = 0 OrElse aintBookingIDs.Count = Me.BookingCount Then
                ' Reached only on a full rebuild. Clearing drops the booking nodes too, so each
                ' booking below gets a new node; in a partial refresh the static nodes stay and
                ' intStaticNodeCount remains zero.
                Nodes.Clear()

                ' Each static node needs its Show setting. Integer counts used as conditions are
                ' true when nonzero, so a kind with a zero count gets no node. intStaticNodeCount
                ' tallies the nodes for the partial-refresh test in the booking loop.
                If ShowReservationProperties Then
                    Dim treNode As New PropertyNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = "Properties"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationBillingReferenceAllocations Then
                    Dim treNode As New BillingReferenceAllocationNode
                    treNode.ReservationID = Me.ID
                    ' The label follows the configured billing reference title; a singular title
                    ' of Cost Centre gives Cost Centre Allocation.
                    treNode.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & " Allocation"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationPONumberAllocations Then
                    Dim treNode As New PONumberAllocationNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitle & " Allocation"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationReminders AndAlso Me.intReminders Then
                    Dim treNode As New ReminderNode
                    treNode.ReservationID = Me.ID
                    ' Example: five reminders give the label Reminders (5).
                    treNode.Text = "Reminders (" & Me.intReminders & ")"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationComments AndAlso Me.intComments Then
                    Dim treNode As New CommentNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = "Comments (" & Me.intComments & ")"
                    ' When the reservation has alerts, the comments node shows the alert image in
                    ' both states instead of its default.
                    If Alerts Then
                        treNode.ImageIndex = NavigatorImages.Alert
                        treNode.SelectedImageIndex = NavigatorImages.Alert
                    End If
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationAttachments AndAlso Me.intAttachments Then
                    Dim treNode As New AttachmentNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = "Attachments (" & Me.intAttachments & ")"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationUserDefinedFields AndAlso Me.intUserDefinedFields Then
                    Dim treNode As New UserDefinedFieldNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = "User Defined Fields (" & Me.intUserDefinedFields & ")"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationTransactions AndAlso Me.intTransactions Then
                    Dim treNode As New TransactionNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = "Transactions (" & Me.intTransactions & ")"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationHistory AndAlso Me.blnHistory Then
                    Dim treNode As New HistoryNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = "History"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

                If ShowReservationEmails AndAlso Me.intEmails Then
                    Dim treNode As New EmailNode
                    treNode.ReservationID = Me.ID
                    treNode.Text = "Emails (" & Me.intEmails & ")"
                    Me.Nodes.Add(treNode)
                    intStaticNodeCount += 1
                End If

            End If

            treBookingNode = Nothing

            ' initialize Additional Nodes List
            aobjAdditionalNodes = New ArrayList

            ' Saved so the ID filter used for a partial refresh can be undone at the end.
            strSaveFilter = dvwBookings.RowFilter

            ' if some but not all bookings are being refreshed, determine which need to be removed
            If aintBookingIDs.Count > 0 AndAlso aintBookingIDs.Count < Me.BookingCount Then
                ' Builds an ID list from the refresh list. IDs 5 and 9 first give ID IN (5,9, then
                ' the trailing comma is removed and the bracket closed, giving ID IN (5,9). This
                ' replaces the visibility filter, so hidden rows with those IDs can appear and are
                ' checked in the loop.
                strFilter = "ID IN ("
                For Each intBookingID As Integer In aintBookingIDs
                    strFilter = strFilter & intBookingID.ToString & ","
                Next
                strFilter = strFilter.Remove(strFilter.Length - 1, 1)
                strFilter = strFilter & ")"
                dvwBookings.RowFilter = strFilter
            End If

            ' if no bookings are returned for the reservation, default to flagging all existing bookings
            ' for removal (if the Show Deleted/Old/Cancelled criteria are set not to show bookings)
            If dvwBookings.Count = 0 Then
                ' In a full rebuild Nodes was just cleared, so nothing is queued; in a partial
                ' refresh every existing booking node is queued for removal.
                For Each treTempNode In Nodes
                    If TypeOf treTempNode Is BookingNode Then
                        aobjAdditionalNodes.Add(treTempNode)
                    End If
                Next
            End If

            ' now fill the nodes collection with any existing nodes that should be displayed
            For Each dr In dvwBookings

                ' add existing nodes if they should be displayed
                If aintBookingIDs.Count > 0 AndAlso aintBookingIDs.Count <> Me.BookingCount AndAlso Nodes.Count > intStaticNodeCount Then
                    ' Partial refresh: reuse the existing node with the same ID, or make a new
                    ' one for a new booking. If its row is cancelled, old or deleted and that
                    ' kind is hidden, queue it for removal. A queued node is still updated below
                    ' and only removed after the loop.
                    treBookingNode = Nothing
                    For Each treTempNode In Nodes
                        If TypeOf treTempNode Is BookingNode AndAlso CType(treTempNode, BookingNode).ID = dr("ID") Then
                            treBookingNode = treTempNode
                            ' The tests run in order: cancelled, then old (dated before
                            ' GetTodayOffSet), then deleted. The first hidden kind that matches
                            ' queues the node.
                            If Not ShowCancelled AndAlso dr("StatusTypeID") = Constants.StatusType.Cancelled Then
                                aobjAdditionalNodes.Add(treBookingNode)
                                Exit For
                            ElseIf Not ShowOld AndAlso dr("Date") < GetTodayOffSet() Then
                                aobjAdditionalNodes.Add(treBookingNode)
                                Exit For
                            ElseIf ShowDeleted OrElse (Not ShowDeleted AndAlso dr("Deleted") = 0) Then
                                Exit For
                            Else
                                aobjAdditionalNodes.Add(treBookingNode)
                                Exit For
                            End If
                        End If
                    Next treTempNode
                    If treBookingNode Is Nothing Then
                        treBookingNode = New BookingNode
                        ' A new node for a hidden row is still filled and added below, then
                        ' removed with the other queued nodes after the loop.
                        If (Not ShowCancelled AndAlso dr("StatusTypeID") = Constants.StatusType.Cancelled) OrElse (Not ShowOld AndAlso dr("Date") < GetTodayOffSet()) OrElse Not (ShowDeleted OrElse dr("Deleted") = 0) Then
                            aobjAdditionalNodes.Add(treBookingNode)
                        End If
                    End If
                Else
                    ' On a full rebuild, or when no nodes exist beyond the static ones, each row
                    ' starts from a fresh node.
                    treBookingNode = New BookingNode
                End If

                ' Copies the row into the node. Columns passed through Nz may be null and become
                ' empty strings; the others are assigned directly.
                treBookingNode.ParentNode = True
                treBookingNode.ID = dr("ID")
                treBookingNode.ReservationID = Me.ID
                treBookingNode.StatusType = dr("StatusTypeID")
                treBookingNode.Building = Nz(dr("Building"), String.Empty)
                treBookingNode.Room = Nz(dr("Room"), String.Empty)
                treBookingNode.RoomID = dr("RoomID")
                treBookingNode.ComboRoom = dr("ComboRoom")
                treBookingNode.Status = dr("Status")
                treBookingNode.StatusID = dr("StatusID")
                treBookingNode.EventName = Nz(dr("Event"), String.Empty)
                treBookingNode.EventType = dr("EventType")
                treBookingNode.CommitsInventory = dr("CommitInventory")

                'set description/image
                If ShowOld AndAlso dr("Date") < GetTodayOffSet() Then
                    treBookingNode.ForeColor = NavigatorDisabledTreeNodeColor
                    If Not dr("Deleted") = 0 Then
                        treBookingNode.Deleted = True
                        treBookingNode.ForeColor = NavigatorDisabledTreeNodeColor
                        treBookingNode.ImageIndex = NavigatorImages.FolderClosedDeletedOld
                        treBookingNode.SelectedImageIndex = NavigatorImages.FolderOpenDeletedOld
                    ElseIf ShowCancelled AndAlso dr("StatusTypeID") = Constants.StatusType.Cancelled Then
                        treBookingNode.ImageIndex = NavigatorImages.FolderClosedCancelledOld
                        treBookingNode.SelectedImageIndex = NavigatorImages.FolderOpenCancelledOld
                    ElseIf Not dr("ServiceOrders") = 0 Then
                        treBookingNode.ImageIndex = NavigatorImages.FolderClosedOldWithServiceOrders
                        treBookingNode.SelectedImageIndex = NavigatorImages.FolderOpenOldWithServiceOrders
                    Else
                        treBookingNode.ImageIndex = NavigatorImages.FolderClosedOld
                        treBookingNode.SelectedImageIndex = NavigatorImages.FolderOpenOld
                    End If
                Else
                    ' Current bookings use deleted, cancelled and service-order images in the same
                    ' priority. When none applies, no image is set here, so the node keeps its
                    ' existing or default images.
                    If Not dr("Deleted") = 0 Then
                        treBookingNode.Deleted = True
                        treBookingNode.ForeColor = NavigatorDisabledTreeNodeColor
                        treBookingNode.ImageIndex = NavigatorImages.FolderClosedDeleted
                        treBookingNode.SelectedImageIndex = NavigatorImages.FolderOpenDeleted
                    ElseIf ShowCancelled AndAlso dr("StatusTypeID") = Constants.StatusType.Cancelled Then
                        treBookingNode.ImageIndex = NavigatorImages.FolderClosedCanceled
                        treBookingNode.SelectedImageIndex = NavigatorImages.FolderOpenCanceled
                    ElseIf Not dr("ServiceOrders") = 0 Then
                        treBookingNode.ImageIndex = NavigatorImages.FolderClosedWithServiceOrders
                        treBookingNode.SelectedImageIndex = NavigatorImages.FolderOpenWithServiceOrders
                    End If
                End If

                ' Access flags are only ever set to True here, never back to False, so a reused
                ' node keeps access granted earlier.
                If Not dr("RoomAccess") = 0 Then
                    treBookingNode.RoomAccess = True
                End If

                If Not dr("StatusAccess") = 0 Then
                    treBookingNode.StatusAccess = True
                End If

                ' Missing room or status access greys and locks the node. With both, only bookings
                ' dated before GetBookingLockedDate are locked.
                If treBookingNode.RoomAccess = False OrElse treBookingNode.StatusAccess = False Then
                    treBookingNode.ForeColor = NavigatorDisabledTreeNodeColor
                    treBookingNode.Locked = True
                Else
                    treBookingNode.Locked = dr("Date") < GetBookingLockedDate()
                End If

                ' With ShowDeleted, counts add the deleted items; 2 comments and 1 deleted comment
                ' give 3.
                If ShowDeleted Then
                    treBookingNode.ReminderCount = dr("Reminders") + dr("DeletedReminders")
                    treBookingNode.CommentCount = dr("Comments") + dr("DeletedComments")
                    treBookingNode.ServiceOrderCount = dr("ServiceOrders") + dr("DeletedServiceOrders")
                Else
                    treBookingNode.ReminderCount = dr("Reminders")
                    treBookingNode.CommentCount = dr("Comments")
                    treBookingNode.ServiceOrderCount = dr("ServiceOrders")
                End If

                treBookingNode.History = dr("History")


                treBookingNode.AttachmentCount = dr("Attachments")
                treBookingNode.DrawingCount = dr("Drawings")

                If ShowDeleted Then
                    treBookingNode.UserDefinedFieldCount = dr("UserDefinedFields") + dr("DeletedUserDefinedFields")
                Else
                    treBookingNode.UserDefinedFieldCount = dr("UserDefinedFields")
                End If

                treBookingNode.Invoiced = dr("Invoiced")
                treBookingNode.ParentCrossListBookingID = dr("ParentCrossListBookingID")
                treBookingNode.MultiLocationPAM = dr("MultiLocationPAM")

                'If the 'All Categories' is highlighted set the service orders based on all associated service orders
                If TELLERAUser.NavigatorHighlightCategories.Contains(-1) Then
                    treBookingNode.ServiceOrdersExist = (treBookingNode.ServiceOrderCount > 0)
                Else
                    If ShowDeleted Then
                        treBookingNode.ServiceOrdersExist = (dr("ServiceOrdersExist") <> 0 OrElse dr("DeletedServiceOrdersExist") <> 0)
                    Else
                        treBookingNode.ServiceOrdersExist = dr("ServiceOrdersExist")
                    End If
                End If

                ' A booking with no service orders and no child kind its Show setting would
                ' display has its child nodes cleared. Reminder and comment tests use the node
                ' counts, which may include deleted items; the others use the row's non-deleted
                ' columns.
                If Not treBookingNode.ServiceOrdersExist Then
                    Dim blnEraseChildNodes As Boolean
                    blnEraseChildNodes = True

                    If ShowBookingReminders AndAlso treBookingNode.ReminderCount Then
                        blnEraseChildNodes = False
                    End If

                    If ShowBookingComments AndAlso treBookingNode.CommentCount Then
                        blnEraseChildNodes = False
                    End If

                    If ShowBookingAttachments AndAlso Not dr("Attachments") = 0 Then
                        blnEraseChildNodes = False
                    End If

                    If ShowBookingDrawings AndAlso Not dr("Drawings") = 0 Then
                        blnEraseChildNodes = False
                    End If

                    If ShowBookingUserDefinedFields AndAlso Not dr("UserDefinedFields") = 0 Then
                        blnEraseChildNodes = False
                    End If

                    If ShowBookingHistory AndAlso Not dr("History") = 0 Then
                        blnEraseChildNodes = False
                    End If

                    If blnEraseChildNodes = True Then
                        treBookingNode.Nodes.Clear()
                    End If
                End If

                ' The same Date column drives the old and locked comparisons above.
                treBookingNode.StartDate = dr("Date")
                treBookingNode.TimeBookingStart = dr("TimeBookingStart")
                treBookingNode.TimeBookingEnd = dr("TimeBookingEnd")
                treBookingNode.TimeEventStart = dr("TimeEventStart")
                treBookingNode.TimeEventEnd = dr("TimeEventEnd")
                treBookingNode.SetupType = dr("SetupType")
                treBookingNode.SetupCount = dr("SetupCount")
                treBookingNode.Room = Nz(dr("Room"), String.Empty)

                treBookingNode.BuildingID = dr("BuildingID")

                treBookingNode.Alerts = dr("AlertsExist")

                treBookingNode.BookingDepositExists = dr("BookingDepositExists")

                treBookingNode.BRAllocation = dr("BRAllocation")

                treBookingNode.POAllocation = dr("POAllocation")

                ' add any nonexisting nodes that should be displayed
                If aintBookingIDs.Count = 0 OrElse Nodes.Count = 0 OrElse treBookingNode.Parent Is Nothing Then
                    ' Added on a full rebuild, when the tree is empty, or when the node is new; a
                    ' reused node already has a parent and keeps its position.
                    Me.Nodes.Add(treBookingNode)
                End If

                ' Every processed booking node, reused or new, gets fresh text and is flagged for
                ' refresh.
                treBookingNode.UpdateDisplayText()
                treBookingNode.Refresh = True

            Next

            ' remove any bookings that shouldn't be displayed
            For Each treTempBookingNode As BookingNode In aobjAdditionalNodes
                ' Removes every node queued above, including new nodes for hidden rows that were
                ' added during the loop.
                treTempBookingNode.Remove()
            Next

            ' Clearing the list makes the next build a full rebuild; restoring the saved filter
            ' puts back the visibility filter that any ID filter replaced.
            aintBookingIDs.Clear()
            dvwBookings.RowFilter = strSaveFilter

        End If

    End Sub

#End Region

#Region " Load Reservation "

    ''' <summary>
    ''' Builds child nodes if needed so the view is fetched and filtered, then returns the same
    ''' DataView this node uses; changing its RowFilter changes what later builds see.
    ''' </summary>
    Public Function GetBookings() As DataView
        BuildChildNodes()
        Return dvwBookings
    End Function

    'Load the Reservation
    Public Sub LoadReservation(ByVal intReservationID As Integer)
        ' Runs tellera_RES_Navigator_Reservation for this reservation and the current user and
        ' copies the first row into the fields. If no row comes back, every field keeps its
        ' previous value.
        Dim dac As New DataAccessComponent
        Dim spc As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dtr As DataTableReader

        spc.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
        spc.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

        dtr = dac.ExecuteReader("tellera_RES_Navigator_Reservation", spc)

        If dtr.Read Then

            ' Columns wrapped in Nz may be null and become empty strings; the rest are assigned
            ' directly from the row.
            intID = dtr("ID")
            strEventName = dtr("EventName")
            strGroup = dtr("GroupName")
            strContact = Nz(dtr("Contact"), String.Empty)
            strPhone = Nz(dtr("Phone"), String.Empty)
            strEmailAddress = Nz(dtr("EmailAddress"), String.Empty)
            GroupEmailAddress = Nz(dtr("GroupEmailAddress"), String.Empty)
            WebUserEmailAddress = Nz(dtr("WebUserEmailAddress"), String.Empty)
            strStatus = dtr("Status")
            strRatePlan = dtr("RatePlan")
            strEventCoordinator = dtr("EventCoordinator")
            strSalesperson = dtr("Salesperson")
            WebUser = dtr("WebUser")
            intRatePlanID = dtr("RatePlanID")
            intStatusID = dtr("StatusID")
            intEventTypeID = dtr("EventTypeID")
            intGroupID = dtr("GroupID")
            intBillToGroupID = dtr("BillToGroupID")
            strPAMID = Nz(dtr("PAMID"), String.Empty)
            strBillToGroup = dtr("BillToGroup")
            strPhoneLabel = dtr("PhoneLabel")

            ' Updates the label as soon as the ID and event name are known.
            Me.UpdateDisplayText()

            ' ShowDeleted is read at load time, so these totals keep or drop deleted items
            ' according to the setting at that moment, until the next load or matching Update
            ' call.
            If ShowDeleted Then
                intReminders = dtr("Reminders") + dtr("DeletedReminders")
                intComments = dtr("Comments") + dtr("DeletedComments")
                intUserDefinedFields = dtr("UDFs") + dtr("DeletedUDFs")
                intBookings = dtr("Bookings") + dtr("DeletedBookings")
                intAttendees = dtr("Attendees") + dtr("DeletedAttendees")
            Else
                intReminders = dtr("Reminders")
                intComments = dtr("Comments")
                intUserDefinedFields = dtr("UDFs")
                intBookings = dtr("Bookings")
                intAttendees = dtr("Attendees")
            End If

            ' Always the non-deleted booking total, whatever ShowDeleted says.
            intExistingBookings = dtr("Bookings")
            intAttachments = dtr("Attachments")
            intTransactions = dtr("Transactions")
            blnHistory = dtr("History")
            intEmails = dtr("Emails")
            ' Null dates become Nothing, the default Date value; SetBookings later replaces both
            ' with dates computed from the booking rows.
            dteFirstBooking = Nz(dtr("FirstBooking"), Nothing)
            dteLastBooking = Nz(dtr("LastBooking"), Nothing)
            blnChargeableItemsExist = dtr("ChargeableItemsExist")
            blnChargableCategoryAccess = dtr("ChargableCategoryAccess")
            blnInvoicedItemsExist = dtr("InvoicedItemsExist")
            blnShowCourseInfo = dtr("ShowCourseInfo")
            blnCrossListed = dtr("CrossListed")
            intCourseID = dtr("CourseID")
            intActualEnrollment = dtr("ActualEnrollment")

            Me.WebRequestID = dtr("WebRequestID")

            Me.Alerts = dtr("AlertsExist")

            Me.MultipleTimeZones = dtr("MultipleTimeZones")

            KeepVCTogether = CType(dtr("VCKeepTogether"), Boolean)

            CRN = Nz(dtr("CRN"), String.Empty)

            VideoConference = CType(dtr("VideoConference"), Boolean)

            BRAllocation = dtr("BRAllocation")

            POAllocation = dtr("POAllocation")

            ' ConferenceCode is read only when the database patch number reaches this threshold;
            ' below it the property keeps its previous value.
            If DataAccessComponent.PatchNumber >= 201705220 Then
                ConferenceCode = Nz(dtr("ConferenceCode"), String.Empty)
            End If
        End If

        dtr.Close()
        dac.Dispose()
        spc = Nothing

        ' With no bookings, the child nodes are cleared unless at least one shown kind has items:
        ' reminders, comments, attachments, user defined fields, history or emails. Transactions
        ' and the Properties and allocation nodes are not part of this check.
        If intBookings = 0 Then

            Dim m_blnEraseChildNodes As Boolean
            m_blnEraseChildNodes = True

            If ShowReservationReminders AndAlso intReminders Then
                m_blnEraseChildNodes = False
            End If

            If ShowReservationComments AndAlso intComments Then
                m_blnEraseChildNodes = False
            End If

            If ShowReservationAttachments AndAlso intAttachments Then
                m_blnEraseChildNodes = False
            End If

            If ShowReservationUserDefinedFields AndAlso intUserDefinedFields Then
                m_blnEraseChildNodes = False
            End If

            If ShowReservationHistory AndAlso blnHistory Then
                m_blnEraseChildNodes = False
            End If

            If ShowReservationEmails AndAlso intEmails Then
                m_blnEraseChildNodes = False
            End If

            If m_blnEraseChildNodes = True Then
                Me.Nodes.Clear()
            End If
        End If

    End Sub

#End Region

#Region " Refresh Node Cascade "

    ''' <summary>
    ''' Example: event Annual Meeting with ID 42 gives Annual Meeting (Reservation No. 42).
    ''' </summary>
    Public Sub UpdateDisplayText()
        MyBase.Text = strEventName & " (Reservation No. " & intID & ")"
    End Sub

    ''' <summary>
    ''' Recounts without forcing the history node to refresh.
    ''' </summary>
    Public Sub UpdateHistory()
        UpdateHistory(False)
    End Sub


    ''' <summary>
    ''' Creates the cached history node once and reuses it. blnRefresh is passed to it as Refresh
    ''' before GetHistory is read, and blnHistory becomes true when any rows come back.
    ''' </summary>
    Public Sub UpdateHistory(ByVal blnRefresh As Boolean)

        If treHistoryNode Is Nothing Then
            treHistoryNode = New HistoryNode
            treHistoryNode.ReservationID = ID
        End If
        treHistoryNode.Refresh = blnRefresh
        blnHistory = treHistoryNode.GetHistory.Count > 0

    End Sub


    ''' <summary>
    ''' Recounts without forcing the email node to refresh.
    ''' </summary>
    Public Sub UpdateEmails()
        UpdateEmails(False)
    End Sub

    ''' <summary>
    ''' Same pattern as UpdateHistory. The cached email node receives blnRefresh, and intEmails
    ''' takes the number of emails it returns, so the Emails label count changes on the next full
    ''' rebuild.
    ''' </summary>
    Public Sub UpdateEmails(ByVal blnRefresh As Boolean)

        If treEmailNode Is Nothing Then
            treEmailNode = New EmailNode
            treEmailNode.ReservationID = Me.ID
        End If
        treEmailNode.Refresh = blnRefresh
        intEmails = treEmailNode.GetEmails.Count

    End Sub

    ''' <summary>
    ''' Counts cancelled bookings and bookings dated before GetBookingLockedDate by swapping
    ''' RowFilter, then leaves the filter empty. Callers must reapply the visibility filter
    ''' afterwards; SetBookings does so right after calling this.
    ''' </summary>
    Public Sub UpdateBookings()

        dvwBookings.RowFilter = "StatusTypeID = " & Constants.StatusType.Cancelled
        intCanceledBookings = dvwBookings.Count

        dvwBookings.RowFilter = "Date < '" & GetBookingLockedDate() & "'"
        intOldBookings = dvwBookings.Count

        dvwBookings.RowFilter = String.Empty

    End Sub

    ''' <summary>
    ''' Each of these Update methods builds a throwaway node of the matching kind just to count its
    ''' rows. The reservation's own child node is not touched, so its label keeps the old count
    ''' until the next full rebuild.
    ''' </summary>
    Public Sub UpdateComments()
        Dim treTempNode As New CommentNode
        treTempNode.ReservationID = ID
        intComments = treTempNode.GetComments.Count
        treTempNode = Nothing
    End Sub

    Public Sub UpdateReminders()
        Dim treTempNode As New ReminderNode
        treTempNode.ReservationID = ID
        intReminders = treTempNode.GetReminders.Count
        treTempNode = Nothing
    End Sub

    Public Sub UpdateAttachments()
        Dim treTempNode As New AttachmentNode
        treTempNode.ReservationID = ID
        intAttachments = treTempNode.GetAttachments.Count
        treTempNode = Nothing
    End Sub

    Public Sub UpdateUserDefinedFields()
        Dim treTempNode As New UserDefinedFieldNode
        treTempNode.ReservationID = ID
        intUserDefinedFields = treTempNode.GetUserDefinedFields.Count
        treTempNode = Nothing
    End Sub

    Public Sub UpdateTransactions()
        Dim treTempNode As New TransactionNode
        treTempNode.ReservationID = ID
        intTransactions = treTempNode.GetTransactions.Count
        treTempNode = Nothing
    End Sub

    ''' <summary>
    ''' Fetches bookings when needed and records the first and last booking dates. It then rebuilds
    ''' the visibility filter from ShowDeleted, ShowCancelled and ShowOld and sets intBookings to
    ''' the visible row count. It depends on intID, so LoadReservation must have run.
    ''' </summary>
    Private Sub SetBookings()

        Dim strOldFilter As String
        Dim strNewFilter As String = String.Empty
        Dim dr As DataRowView
        Dim dteFirst, dteLast As Date
        Dim dac As DataAccessComponent
        Dim spc As SqlClient.SqlParameterCollection

        If dvwBookings Is Nothing OrElse Refresh = True Then

            dac = New DataAccessComponent
            spc = dac.ParameterCollection

            spc.Add("@ReservationID", SqlDbType.Int).Value = intID
            ' Highlighted navigator categories are passed as an XML list built by GetIDsXML,
            ' alongside the user, notification rule and display-time setting.
            spc.Add("@CategoryList", SqlDbType.NVarChar).Value = GetIDsXML(TELLERAUser.NavigatorHighlightCategories, "Categories")
            spc.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            spc.Add("@NotificationRuleID", SqlDbType.Int).Value = intNotificationRuleID
            spc.Add("@BookingDisplayTime", SqlDbType.Int).Value = TELLERAUser.NavigatorBookingDisplayTime

            ' Sorted by the Deleted flag first, then date, start and room; booking nodes are added
            ' in this order on a full rebuild.
            dvwBookings = dac.Retrieve("tellera_RES_Navigator_Bookings", "Deleted, Date, [Start], Room", spc)

            ' Only non-deleted rows count. A Date variable that was never set equals Nothing, so
            ' the first such row seeds both values; rows on days 3, 1 and 5 give first day 1 and
            ' last day 5. With no non-deleted rows both stay at the default Date.
            For Each dr In dvwBookings
                If dr("Deleted") = 0 Then
                    If dteFirst = Nothing OrElse DateOnly(dr("Date")) < dteFirst Then
                        dteFirst = DateOnly(dr("Date"))
                    End If

                    If dteLast = Nothing OrElse DateOnly(dr("Date")) > dteLast Then
                        dteLast = DateOnly(dr("Date"))
                    End If
                End If
            Next

            dteFirstBooking = dteFirst
            dteLastBooking = dteLast

            ' UpdateBookings leaves RowFilter empty, so after a fetch the old filter compared
            ' below is empty and any non-empty visibility filter flags a rebuild.
            UpdateBookings()

            dac.Dispose()
            dac = Nothing
            spc = Nothing

            ' Clearing Refresh here means later calls reuse the cached view until Refresh is set
            ' again.
            Refresh = False

        End If

        strOldFilter = dvwBookings.RowFilter


        ' Conditions are joined with AND. With deleted and cancelled bookings hidden and old ones
        ' shown, the filter reads Deleted = 0 AND StatusTypeID <> followed by the cancelled status
        ' value.
        If ShowDeleted = False Then
            strNewFilter = "Deleted = 0"
        End If

        If ShowCancelled = False Then


            If strNewFilter = String.Empty Then
                strNewFilter = "StatusTypeID <> " & Constants.StatusType.Cancelled
            Else
                strNewFilter = strNewFilter & " AND " & "StatusTypeID <> " & Constants.StatusType.Cancelled
            End If
        End If

        If ShowOld = False Then


            If strNewFilter = String.Empty Then
                ' Hides bookings dated on or before GetTodayOffSet; a row dated exactly at that
                ' value is hidden here, while BuildChildNodes treats only rows strictly before it
                ' as old.
                strNewFilter = "Date > '" & GetTodayOffSet() & "'"
            Else
                strNewFilter = strNewFilter & " AND " & "Date > '" & GetTodayOffSet() & "'"
            End If
        End If

        'check to see if filter has changed
        blnRebuildChildNodes = strNewFilter <> strOldFilter

        dvwBookings.RowFilter = strNewFilter

        ' intBookings now counts only visible bookings, replacing the total from LoadReservation.
        intBookings = dvwBookings.Count

    End Sub

#End Region

#End Region


End Class
