' Represents one booking as a navigator tree node: callers fill in its booking fields, and on
' demand it builds its children, first a fixed set of property, allocation, reminder, comment,
' attachment, drawing, user-defined field and history nodes gated by the Show settings and counts,
' then one ServiceOrderNode per row of a stored-procedure result. The service-order DataView is
' cached in dvwServiceOrders and re-queried only when it is missing or the inherited Refresh flag
' is set; Room and StatusType set that flag when they change in ways that matter. BuildChildNodes
' calls SetServiceOrders first, then rebuilds every child and finally picks the booking's own
' image from the user's highlight categories, flagging the parent ReservationNode when that image
' changes. The Update methods recount reminders, comments and the like through temporary nodes
' without touching the tree, so the new counts only show at the next rebuild.
Imports TELLERA.Common.Data
Imports TELLERA.AppFacade
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions

''' <summary>
''' Tree node for a single booking; each child it creates is given this node's ReservationID and ID
''' as its keys.
''' </summary>
Public Class BookingNode
    Inherits NavigatorNode
#Region " VB.NET-Generated Code "

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Designer constructor: runs the default constructor, then registers the node with the
    ''' supplied container so it is disposed along with it.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Me.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub
    ''' <summary>
    ''' Starts every booking with the plain booking images; UpdateDisplayText and BuildChildNodes
    ''' later switch them to request, highlighted or disabled variants.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ImageIndex = NodeImage.Booking
        SelectedImageIndex = NodeImage.BookingSelected ' Selected Font Image
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#End Region

#Region " Class Variables "

    Private intID As Integer
    Private intReservationID As Integer
    Private intReminders As Integer
    Private intComments As Integer
    Private intAttachments As Integer
    Private intServiceOrders As Integer
    Private intSetupCount As Integer
    Private intBuildingID As Integer
    Private intStatusID As Integer
    Private intRoomID As Integer
    Private intDrawings As Integer
    Private intUserDefinedFields As Integer
    Private intParentCrossListBookingID As Integer
    ''' <summary>
    ''' Moving into or out of the Request value changes both the images chosen and whether the node
    ''' must be re-queried.
    ''' </summary>
    Private intStatusType As Constants.StatusType
    ''' <summary>
    ''' Cached result of the navigator service-order query; its RowFilter is changed in place by
    ''' SetServiceOrders to hide deleted rows.
    ''' </summary>
    Private dvwServiceOrders As DataView
    ''' <summary>
    ''' Set by SetServiceOrders when the row filter changes, and one of the conditions that forces
    ''' BuildChildNodes to rebuild.
    ''' </summary>
    Private blnRebuildChildNodes As Boolean
    Private blnRoomAccess As Boolean
    Private blnStatusAccess As Boolean
    Private blnInvoiced As Boolean
    Private blnServiceOrdersExist As Boolean
    Private blnCommitsInventory As Boolean
    Private blnComboRoom As Boolean
    Private blnMultiLocationPAM As Boolean
    Private blnHistory As Boolean
    Private dteStartDate As Date
    Private dteTimeBookingStart As Date
    Private dteTimeBookingEnd As Date
    Private dteTimeEventStart As Date
    Private dteTimeEventEnd As Date
    Private strRoom As String
    Private strBuilding As String
    Private strStatus As String
    Private strEventName As String
    Private strSetupType As String
    Private strEventType As String
    ''' <summary>
    ''' CategoryIDs of non-deleted service orders whose category type is neither Setup nor Resource;
    ''' cleared and refilled on every rebuild.
    ''' </summary>
    Private aintExistingCategories As New ArrayList
    ''' <summary>
    ''' Category IDs available for the booking's building, added to by SetServiceOrders.
    ''' </summary>
    Private aintCategories As New ArrayList
    ''' <summary>
    ''' Created on first use by UpdateHistory and kept afterwards so its Refresh flag carries over
    ''' between calls.
    ''' </summary>
    Private treHistoryNode As HistoryNode

#End Region

#Region " Public Class Properties "

    Public Property ID() As Integer
        Get
            Return intID
        End Get
        Set(ByVal Value As Integer)
            intID = Value
        End Set
    End Property

    Public Property ReservationID() As Integer
        Get
            Return intReservationID
        End Get
        Set(ByVal Value As Integer)
            intReservationID = Value
        End Set
    End Property

    Public Property StartDate() As Date
        Get
            Return dteStartDate
        End Get
        Set(ByVal Value As Date)
            dteStartDate = Value
        End Set
    End Property

    Public Property TimeBookingStart() As Date
        Get
            Return dteTimeBookingStart
        End Get
        Set(ByVal Value As Date)
            dteTimeBookingStart = Value
        End Set
    End Property

    Public Property TimeBookingEnd() As Date
        Get
            Return dteTimeBookingEnd
        End Get
        Set(ByVal Value As Date)
            dteTimeBookingEnd = Value
        End Set
    End Property

    Public Property TimeEventStart() As Date
        Get
            Return dteTimeEventStart
        End Get
        Set(ByVal Value As Date)
            dteTimeEventStart = Value
        End Set
    End Property

    Public Property TimeEventEnd() As Date
        Get
            Return dteTimeEventEnd
        End Get
        Set(ByVal Value As Date)
            dteTimeEventEnd = Value
        End Set
    End Property

    Public Property SetupType() As String
        Get
            Return strSetupType
        End Get
        Set(ByVal Value As String)
            strSetupType = Value
        End Set
    End Property

    Public Property EventType() As String
        Get
            Return strEventType
        End Get
        Set(ByVal Value As String)
            strEventType = Value
        End Set
    End Property

    Public Property SetupCount() As Integer
        Get
            Return intSetupCount
        End Get
        Set(ByVal Value As Integer)
            intSetupCount = Value
        End Set
    End Property

    Public Property Room() As String
        Get
            Return strRoom
        End Get
        Set(ByVal Value As String)
            ' A different room name forces a re-query on the next BuildChildNodes; assigning the
            ' same name, e.g. "Hall A" over "Hall A", leaves Refresh untouched.
            If Value <> strRoom Then Refresh = True
            strRoom = Value
        End Set
    End Property

    Public Property RoomID() As Integer
        Get
            Return intRoomID
        End Get
        Set(ByVal Value As Integer)
            intRoomID = Value
        End Set
    End Property

    Public Property ComboRoom() As Boolean
        Get
            Return blnComboRoom
        End Get
        Set(ByVal Value As Boolean)
            blnComboRoom = Value
        End Set
    End Property

    Public Property Building() As String
        Get
            Return strBuilding
        End Get
        Set(ByVal Value As String)
            strBuilding = Value
        End Set
    End Property

    Public Property BuildingID() As Integer
        Get
            Return intBuildingID
        End Get
        Set(ByVal Value As Integer)
            intBuildingID = Value
        End Set
    End Property

    Public Property EventName() As String
        Get
            Return strEventName
        End Get
        Set(ByVal Value As String)
            strEventName = Value
        End Set
    End Property

    Public Property Status() As String
        Get
            Return strStatus
        End Get
        Set(ByVal Value As String)
            strStatus = Value
        End Set
    End Property

    Public Property StatusID() As Integer
        Get
            Return intStatusID
        End Get
        Set(ByVal Value As Integer)
            intStatusID = Value
        End Set
    End Property

    Public Property StatusType() As Constants.StatusType
        Get
            Return intStatusType
        End Get
        Set(ByVal Value As Constants.StatusType)
            ' Refresh is set only when the status crosses the Request boundary: Request to any
            ' other value, or any other value to Request; a change between two non-Request values
            ' does not re-query.
            If (Value = Constants.StatusType.Request AndAlso intStatusType <> Constants.StatusType.Request) _
                    OrElse (intStatusType = Constants.StatusType.Request AndAlso Value <> Constants.StatusType.Request) Then
                Me.Refresh = True
            End If
            intStatusType = Value
        End Set
    End Property

    Public Property ReminderCount() As Integer
        Get
            Return intReminders
        End Get
        Set(ByVal Value As Integer)
            intReminders = Value
        End Set
    End Property

    Public Property CommentCount() As Integer
        Get
            Return intComments
        End Get
        Set(ByVal Value As Integer)
            intComments = Value
        End Set
    End Property

    Public Property AttachmentCount() As Integer
        Get
            Return intAttachments
        End Get
        Set(ByVal Value As Integer)
            intAttachments = Value
        End Set
    End Property

    Public Property DrawingCount() As Integer
        Get
            Return intDrawings
        End Get
        Set(ByVal Value As Integer)
            intDrawings = Value
        End Set
    End Property

    Public Property UserDefinedFieldCount() As Integer
        Get
            Return intUserDefinedFields
        End Get
        Set(ByVal Value As Integer)
            intUserDefinedFields = Value
        End Set
    End Property

    Public Property History() As Boolean
        Get
            Return blnHistory
        End Get
        Set(ByVal Value As Boolean)
            blnHistory = Value
        End Set
    End Property

    Public Property ServiceOrderCount() As Integer
        Get
            Return intServiceOrders
        End Get
        Set(ByVal Value As Integer)
            intServiceOrders = Value
        End Set
    End Property

    Public Property RoomAccess() As Boolean
        Get
            Return blnRoomAccess
        End Get
        Set(ByVal Value As Boolean)
            blnRoomAccess = Value
        End Set
    End Property

    Public Property StatusAccess() As Boolean
        Get
            Return blnStatusAccess
        End Get
        Set(ByVal Value As Boolean)
            blnStatusAccess = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, not a copy, so its contents change whenever BuildChildNodes runs.
    ''' </summary>
    Public ReadOnly Property ExistingCategories() As ArrayList
        Get
            Return aintExistingCategories
        End Get
    End Property

    ''' <summary>
    ''' Filled by SetServiceOrders from the default-parent categories of BuildingID; read it after
    ''' BuildChildNodes has run.
    ''' </summary>
    Public ReadOnly Property CategoriesAvailable() As ArrayList
        Get
            Return aintCategories
        End Get
    End Property

    Public Property Invoiced() As Boolean
        Get
            Return blnInvoiced
        End Get
        Set(ByVal Value As Boolean)
            blnInvoiced = Value
        End Set
    End Property

    Public Property ServiceOrdersExist() As Boolean
        Get
            Return blnServiceOrdersExist
        End Get
        Set(ByVal Value As Boolean)
            blnServiceOrdersExist = Value
        End Set
    End Property

    Public Property CommitsInventory() As Boolean
        Get
            Return blnCommitsInventory
        End Get
        Set(ByVal Value As Boolean)
            blnCommitsInventory = Value
        End Set
    End Property

    Public Property ParentCrossListBookingID As Integer
        Get
            Return intParentCrossListBookingID
        End Get
        Set(ByVal Value As Integer)
            intParentCrossListBookingID = Value
        End Set
    End Property

    Public Property MultiLocationPAM As Boolean
        Get
            Return blnMultiLocationPAM
        End Get
        Set(ByVal Value As Boolean)
            blnMultiLocationPAM = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, the Comments child node gets image index 35 instead of its default image.
    ''' </summary>
    Public Property Alerts() As Boolean

    Public Property BookingDepositExists As Boolean

    Public Property BRAllocation As Boolean

    Public Property POAllocation As Boolean

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Passing False means SetServiceOrders always runs before a rebuild, so the cache check and
    ''' row filter are applied again.
    ''' </summary>
    Public Overrides Sub BuildChildNodes()
        BuildChildNodes(False)
    End Sub

    ''' <summary>
    ''' Pass True only when the service-order view is already current; SetServiceOrders is then
    ''' skipped unless the cache is still empty.
    ''' </summary>
    Public Overloads Sub BuildChildNodes(ByVal blnServiceOrdersSet As Boolean)

        ' A rebuild happens only when it was flagged, when Refresh is set, or when the first child
        ' is still a BlankNode placeholder; Refresh is tested here before SetServiceOrders resets
        ' it to False.
        If blnRebuildChildNodes OrElse (Refresh) OrElse (FirstNode Is Nothing = False AndAlso TypeOf Me.FirstNode Is BlankNode) Then

            ' Get latest ServiceOrders DataView
            If dvwServiceOrders Is Nothing OrElse blnServiceOrdersSet = False Then SetServiceOrders()

            ' Reset after SetServiceOrders, which may have just set the flag because the row
            ' filter changed; this call is already rebuilding.
            blnRebuildChildNodes = False
            ' All children and the category list are rebuilt from scratch, so nodes added
            ' elsewhere under this booking are lost here.
            Me.Nodes.Clear()
            aintExistingCategories.Clear()
            Dim treProperty As PropertyNode
            Dim treBRAllocation As BillingReferenceAllocationNode
            Dim treCommentNode As CommentNode
            Dim treReminderNode As ReminderNode
            Dim netAttachmentNode As AttachmentNode
            Dim netDrawingNode As DrawingNode
            Dim netUserDefinedFieldNode As UserDefinedFieldNode

            ' Properties, billing-reference and PO-number nodes depend only on their settings, not
            ' on any count, so they appear even for an empty booking.
            If ShowBookingProperties Then
                treProperty = New PropertyNode
                treProperty.ForeColor = Me.ForeColor
                treProperty.ReservationID = Me.ReservationID
                treProperty.BookingID = Me.ID
                treProperty.Text = "Properties"
                Me.Nodes.Add(treProperty)
            End If

            If ShowBookingBillingReferenceAllocations Then
                treBRAllocation = New BillingReferenceAllocationNode
                treBRAllocation.ReservationID = Me.ReservationID
                treBRAllocation.BookingID = Me.ID
                ' The label comes from the configured singular billing-reference title, e.g. a
                ' title of "Cost Centre" gives "Cost Centre Allocation".
                treBRAllocation.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & " Allocation"
                Me.Nodes.Add(treBRAllocation)
            End If


            ' The local is typed by inference from the New expression, so it is a
            ' PONumberAllocationNode.
            If ShowBookingPONumberAllocations Then
                Dim treNode = New PONumberAllocationNode
                treNode.ReservationID = Me.ReservationID
                treNode.BookingID = Me.ID
                treNode.Text = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitle & " Allocation"
                Me.Nodes.Add(treNode)
            End If


            ' Count-gated nodes are skipped at zero; with intReminders = 3 the node reads
            ' "Reminders (3)". The counts come from the setters or the Update methods.
            If ShowBookingReminders AndAlso intReminders <> 0 Then
                treReminderNode = New ReminderNode
                treReminderNode.ReservationID = Me.ReservationID
                treReminderNode.BookingID = Me.ID
                treReminderNode.Text = "Reminders (" & intReminders & ")"
                Me.Nodes.Add(treReminderNode)
            End If

            If ShowBookingComments AndAlso intComments <> 0 Then
                treCommentNode = New CommentNode
                treCommentNode.ReservationID = Me.ReservationID
                treCommentNode.BookingID = Me.ID
                treCommentNode.Text = "Comments (" & intComments & ")"
                ' Alerts swaps the comment node to image 35 for both its normal and selected
                ' states.
                If Alerts Then
                    treCommentNode.ImageIndex = 35
                    treCommentNode.SelectedImageIndex = 35
                End If
                Me.Nodes.Add(treCommentNode)
            End If

            If ShowBookingAttachments AndAlso intAttachments <> 0 Then
                netAttachmentNode = New AttachmentNode
                netAttachmentNode.ReservationID = Me.ReservationID
                netAttachmentNode.BookingID = Me.ID
                netAttachmentNode.Text = "Attachments (" & intAttachments & ")"
                Me.Nodes.Add(netAttachmentNode)
            End If

            If ShowBookingDrawings AndAlso intDrawings <> 0 Then
                netDrawingNode = New DrawingNode
                netDrawingNode.ReservationID = Me.ReservationID
                netDrawingNode.BookingID = Me.ID
                netDrawingNode.Text = "Drawings (" & intDrawings & ")"
                Me.Nodes.Add(netDrawingNode)
            End If

            If ShowBookingUserDefinedFields AndAlso intUserDefinedFields <> 0 Then
                netUserDefinedFieldNode = New UserDefinedFieldNode
                netUserDefinedFieldNode.ReservationID = Me.ReservationID
                netUserDefinedFieldNode.BookingID = Me.ID
                netUserDefinedFieldNode.Text = "User Defined Fields (" & intUserDefinedFields & ")"
                Me.Nodes.Add(netUserDefinedFieldNode)
            End If

            ' History needs both the setting and blnHistory, which UpdateHistory derives from
            ' whether any history rows exist.
            If ShowBookingHistory AndAlso blnHistory Then
                Dim netHistoryNode As New HistoryNode
                netHistoryNode.ReservationID = Me.ReservationID
                netHistoryNode.BookingID = Me.ID
                netHistoryNode.Text = "History"
                Me.Nodes.Add(netHistoryNode)
            End If

            ' Becomes True once any non-deleted service order falls in a highlighted category, and
            ' stays True for the remaining rows.
            Dim blnBookingHasVisibleRequestState As Boolean
            ' Walks the view under its current RowFilter, so deleted rows appear only when
            ' ShowDeleted left them visible.
            For Each drvCurrentRow As DataRowView In dvwServiceOrders
                Dim netServiceOrderNode As New ServiceOrderNode
                netServiceOrderNode.ParentNode = True
                netServiceOrderNode.ID = CInt(drvCurrentRow("ID"))
                netServiceOrderNode.BookingID = Me.ID
                netServiceOrderNode.ReservationID = Me.ReservationID
                netServiceOrderNode.Category = CStr(drvCurrentRow("Category"))
                netServiceOrderNode.Service = CStr(drvCurrentRow("Service"))
                netServiceOrderNode.NextSequenceNumber = CInt(drvCurrentRow("NextSequenceNumber"))
                netServiceOrderNode.CategoryID = CInt(drvCurrentRow("CategoryID"))
                netServiceOrderNode.DefaultTimeInUseMethod = CType(drvCurrentRow("DefaultTimeInUseMethod"), Constants.ResourceBlock)
                netServiceOrderNode.AllowNotesEdit = CBool(drvCurrentRow("AllowNotesEdit"))
                netServiceOrderNode.DefaultQuantityType = CType(drvCurrentRow("DefaultQuantityType"), Constants.DefaultQuantityType)
                netServiceOrderNode.EstimatedCount = CInt(drvCurrentRow("EstimatedCount"))
                netServiceOrderNode.SelectionsExist = CBool(drvCurrentRow("SelectionsExist"))
                netServiceOrderNode.UseStates = CBool(drvCurrentRow("UseStates"))
                ' A null State is shown as "(none)" rather than failing the CStr conversion.
                netServiceOrderNode.State = CStr(TELLERA.Common.Globals.Functions.Nz(drvCurrentRow("State"), "(none)"))
                netServiceOrderNode.Visitor = CBool(drvCurrentRow("Visitor"))
                netServiceOrderNode.BRAllocation = CBool(drvCurrentRow("BRAllocation"))
                netServiceOrderNode.POAllocation = CBool(drvCurrentRow("POAllocation"))

                ' Any non-empty Reviewed value shows as "Yes" and an empty one as "No"; the value
                ' itself is not kept.
                If drvCurrentRow("Reviewed") = String.Empty Then
                    netServiceOrderNode.Reviewed = "No"
                Else
                    netServiceOrderNode.Reviewed = "Yes"
                End If

                If blnBookingHasVisibleRequestState = False Then
                    ' A row qualifies when it is not deleted and the user's highlight list holds
                    ' either -1, which makes every non-deleted row qualify, or this row's
                    ' CategoryID.
                    blnBookingHasVisibleRequestState = CBool(CBool(drvCurrentRow("Deleted") = 0) _
                                                             AndAlso (TELLERAUser.NavigatorHighlightCategories.Contains(-1) _
                                                                      OrElse TELLERAUser.NavigatorHighlightCategories.Contains(CInt(drvCurrentRow("CategoryID"))) = True))
                End If

                ' Children copy the booking's request image, in its normal or disabled form, so
                ' the whole branch looks alike.
                If Me.ImageIndex = NodeImage.BookingWithRequest Then
                    netServiceOrderNode.ImageIndex = NodeImage.BookingWithRequest
                    netServiceOrderNode.SelectedImageIndex = NodeImage.BookingWithRequestSelected
                ElseIf Me.ImageIndex = NodeImage.BookingWithRequestDisabled Then
                    netServiceOrderNode.ImageIndex = NodeImage.BookingWithRequestDisabled
                    netServiceOrderNode.SelectedImageIndex = NodeImage.BookingWithRequestDisabledSelected
                End If

                ' A disabled booking greys each child and gives it the disabled image, overriding
                ' the request image just set.
                If Me.ImageIndex = NodeImage.BookingDisabled OrElse Me.ImageIndex = NodeImage.BookingHighlightedDisabled Then
                    ' Lets just set the node to black incase someone decided to double click on it.  
                    ' Only relevant for viewing any unbooked bookings
                    netServiceOrderNode.ForeColor = Variables.NavigatorDisabledTreeNodeColor
                    netServiceOrderNode.ImageIndex = NodeImage.BookingDisabled
                    netServiceOrderNode.SelectedImageIndex = NodeImage.BookingDisabledSelected
                End If

                ' Runs after the disabled check, so deleted rows always end with a deleted image:
                ' the history variant when the booking started before GetTodayOffSet(), otherwise
                ' the plain deleted one.
                If CBool(drvCurrentRow("Deleted") = 0) = False Then
                    netServiceOrderNode.ForeColor = Variables.NavigatorDisabledTreeNodeColor
                    netServiceOrderNode.Deleted = True
                    If Me.StartDate < GetTodayOffSet() Then
                        netServiceOrderNode.ImageIndex = NodeImage.DeletedHistory
                        netServiceOrderNode.SelectedImageIndex = NodeImage.DeletedHistorySelected
                    Else
                        netServiceOrderNode.ImageIndex = NodeImage.Deleted
                        netServiceOrderNode.SelectedImageIndex = NodeImage.DeletedSelected
                    End If
                End If

                ' A non-zero CategoryAccess grants access; with zero the node is greyed and,
                ' through the next line, locked.
                If CBool(drvCurrentRow("CategoryAccess") = 0) = False Then
                    netServiceOrderNode.CategoryAccess = True
                Else
                    netServiceOrderNode.ForeColor = Variables.NavigatorDisabledTreeNodeColor
                End If

                ' we set a node as locked if we do not have access.  we overwrite the navigator locked node method to allow this to work
                netServiceOrderNode.Locked = Not netServiceOrderNode.CategoryAccess

                ' we use the same structure object for showing deleted, this requires a count to be made of all the 
                ' items, deleted and active.  Leading me to wonder if we should not even have a property
                ' of not showing.  Then I'm not sure why we should even show the items in the context menu.  
                ' However for all many many years the context menu has allowed us to toggle this property.  
                ' Could we perhaps come up with a better way to do this.  
                If ShowDeleted Then
                    ' With ShowDeleted the counts include deleted items, e.g. Reminders 2 plus
                    ' DeletedReminders 1 gives ReminderCount 3.
                    netServiceOrderNode.ReminderCount = CInt(drvCurrentRow("Reminders") + drvCurrentRow("DeletedReminders"))
                    netServiceOrderNode.CommentCount = CInt(drvCurrentRow("Comments") + drvCurrentRow("DeletedComments"))
                    netServiceOrderNode.ServiceOrderDetailCount = CInt(drvCurrentRow("ServiceOrderDetails") + drvCurrentRow("DeletedServiceOrderDetails"))
                Else
                    netServiceOrderNode.ReminderCount = CInt(drvCurrentRow("Reminders"))
                    netServiceOrderNode.CommentCount = CInt(drvCurrentRow("Comments"))
                    netServiceOrderNode.ServiceOrderDetailCount = CInt(drvCurrentRow("ServiceOrderDetails"))
                End If

                If ShowDeleted Then
                    netServiceOrderNode.UserDefinedFieldCount = CInt(drvCurrentRow("UserDefinedFields") + drvCurrentRow("DeletedUserDefinedFields"))
                Else
                    netServiceOrderNode.UserDefinedFieldCount = CInt(drvCurrentRow("UserDefinedFields"))
                End If

                netServiceOrderNode.History = CBool(drvCurrentRow("History"))
                netServiceOrderNode.Invoiced = CBool(drvCurrentRow("Invoiced"))
                netServiceOrderNode.Alerts = CBool(drvCurrentRow("AlertsExist"))

                'Allow hiding of parent nodes when no items are on the filters and the user is hiding for a filter
                'We are ensuring all these values have been set above
                If netServiceOrderNode.ServiceOrderDetailCount = 0 Then
                    ' A service order with no detail lines keeps its children only if an enabled
                    ' reminder, comment, attachment or history item exists; attachments and
                    ' history are read from the row, not from the node.
                    Dim hide As Boolean = True
                    If ShowServiceOrderReminders AndAlso netServiceOrderNode.ReminderCount <> 0 Then
                        hide = False
                    End If
                    If ShowServiceOrderComments AndAlso netServiceOrderNode.CommentCount <> 0 Then
                        hide = False
                    End If
                    If ShowServiceOrderAttachments AndAlso (drvCurrentRow("Attachments") <> 0) Then
                        hide = False
                    End If
                    If ShowServiceOrderHistory AndAlso (drvCurrentRow("History") <> 0) Then
                        hide = False
                    End If
                    If hide Then
                        netServiceOrderNode.Nodes.Clear()
                    End If
                End If

                ' Category Type
                Dim intCategoryType As Constants.CategoryType = TELLERA.Common.Globals.Functions.GetCategoryType(CStr(drvCurrentRow("CategoryType")))
                ' Setup and Resource orders carry times, with EndTime set only when End is not
                ' null; other category types add their CategoryID to the existing-category list
                ' unless the row is deleted.
                netServiceOrderNode.CategoryType = intCategoryType
                Select Case intCategoryType
                    Case Constants.CategoryType.Setup, Constants.CategoryType.Resource

                        netServiceOrderNode.StartTime = CDate(drvCurrentRow("Start"))
                        If TELLERA.Common.Globals.Functions.IsNull(drvCurrentRow("End")) = False Then netServiceOrderNode.EndTime = CDate(drvCurrentRow("End"))

                    Case Else
                        If Not CBool(drvCurrentRow("Deleted")) Then
                            aintExistingCategories.Add(drvCurrentRow("CategoryID"))
                        End If
                End Select
                ' The node is added before its text is built; Refresh is then set on it so its own
                ' data is fetched again.
                Me.Nodes.Add(netServiceOrderNode)
                netServiceOrderNode.UpdateDisplayText()
                netServiceOrderNode.Refresh = True
            Next

            ' The booking image is only recalculated when the booking is neither disabled, deleted
            ' nor a Request, since those states keep their own images.
            If Me.ImageIndex <> NodeImage.BookingDisabled AndAlso Me.ImageIndex <> NodeImage.BookingHighlightedDisabled AndAlso Me.Deleted = False AndAlso intStatusType <> Constants.StatusType.Request Then
                If blnBookingHasVisibleRequestState Then
                    If Me.ImageIndex <> NodeImage.BookingHighlighted Then
                        Me.ImageIndex = NodeImage.BookingHighlighted
                        Me.SelectedImageIndex = NodeImage.BookingHighlightedSelected
                        ' Parent must be a ReservationNode or this cast throws; the parent is
                        ' flagged only when the image actually changes.
                        CType(Me.Parent, ReservationNode).Refresh = True
                    End If
                Else
                    ' If Me even existed then no need for the refresh
                    If Me.ImageIndex <> NodeImage.Booking Then
                        Me.ImageIndex = NodeImage.Booking
                        Me.SelectedImageIndex = NodeImage.BookingSelected
                        CType(Me.Parent, ReservationNode).Refresh = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs BuildChildNodes first so the returned view reflects any pending Refresh and the current
    ''' deleted-row filter; it returns the cached view, not a copy.
    ''' </summary>
    Public Function GetServiceOrders() As DataView
        BuildChildNodes()
        Return dvwServiceOrders
    End Function

    Private Sub SetServiceOrders()
        ' Queries the database only when nothing is cached or Refresh is set, then clears Refresh
        ' so later calls reuse the cache.
        If dvwServiceOrders Is Nothing OrElse Refresh Then
            ' Get latest data
            Dim objDTC As DataAccessComponent = New DataAccessComponent
            Dim colParameters As System.Data.SqlClient.SqlParameterCollection = objDTC.ParameterCollection
            ' The query is scoped to this booking and to the logged-in user's ID.
            colParameters.Add("@BookingID", SqlDbType.Int).Value = Me.intID
            colParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            ' The second argument is the sort string, ordering rows by Deleted, then Category,
            ' then Start.
            dvwServiceOrders = objDTC.Retrieve("tellera_RES_Navigator_ServiceOrders", "Deleted, Category, Start", colParameters)
            objDTC.Dispose()
            objDTC = Nothing
            colParameters = Nothing
            Refresh = False
        End If

        ' Hide Deleted
        Dim strOrigRowFilter As String = dvwServiceOrders.RowFilter
        ' With ShowDeleted on, the existing filter is left as it is rather than cleared.
        If ShowDeleted = False Then dvwServiceOrders.RowFilter = "Deleted = 0"
        ' Flags a rebuild when the filter changed, e.g. from "" to "Deleted = 0".
        blnRebuildChildNodes = dvwServiceOrders.RowFilter <> strOrigRowFilter

        ' Get list of available categories
        Dim dvwCategoriesAvailable As DataView = List.Categories(Constants.CategoryParentType.[Default], Me.BuildingID)
        Dim drvCategory As DataRowView
        ' Each default-parent category of the booking's building adds its ID to aintCategories.
        For Each drvCategory In dvwCategoriesAvailable
            aintCategories.Add(drvCategory("ID"))
        Next
        ' The category view is only needed for this loop and is disposed immediately after.
        dvwCategoriesAvailable.Dispose()
        dvwCategoriesAvailable = Nothing
        drvCategory = Nothing

    End Sub

    ''' <summary>
    ''' Text is the start date, then either the event or the booking start time depending on the
    ''' user's navigator setting, then " - " and the room name.
    ''' </summary>
    Public Sub UpdateDisplayText()

        ' Update Display Text
        If TELLERAUser.NavigatorBookingDisplayTime = Constants.NavigatorBookingDisplayTime.Event Then
            Me.Text = Format(dteStartDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay) & " " & Format(dteTimeEventStart, TELLERAUser.FormatTime) & " - " & strRoom
        Else
            Me.Text = Format(dteStartDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay) & " " & Format(dteTimeBookingStart, TELLERAUser.FormatTime) & " - " & strRoom
        End If

        'set Image
        If intStatusType = Constants.StatusType.Request Then
            ' Only switches images when the booking does not already show a request or disabled
            ' image; a start date before GetTodayOffSet() selects the disabled request variant.
            If Me.ImageIndex <> NodeImage.BookingWithRequest AndAlso Me.ImageIndex <> NodeImage.BookingWithRequestDisabled AndAlso Me.ImageIndex <> NodeImage.BookingDisabled Then
                If Me.StartDate < GetTodayOffSet() Then
                    Me.ImageIndex = NodeImage.BookingWithRequestDisabled
                    Me.SelectedImageIndex = NodeImage.BookingWithRequestDisabledSelected
                Else
                    Me.ImageIndex = NodeImage.BookingWithRequest
                    Me.SelectedImageIndex = NodeImage.BookingWithRequestSelected
                End If

                'We need to change all service order images to be disabled
                For Each treChildNode As NavigatorNode In Me.Nodes
                    ' Deleted service orders keep their deleted images; all others follow the
                    ' booking's request image.
                    If TypeOf treChildNode Is ServiceOrderNode AndAlso treChildNode.Deleted = False Then
                        If Me.StartDate < GetTodayOffSet() Then
                            treChildNode.ImageIndex = NodeImage.BookingWithRequestDisabled
                            treChildNode.SelectedImageIndex = NodeImage.BookingWithRequestDisabledSelected
                        Else
                            treChildNode.ImageIndex = NodeImage.BookingWithRequest
                            treChildNode.SelectedImageIndex = NodeImage.BookingWithRequestSelected
                        End If
                    End If
                Next
            End If
        Else

            ' Recalculated from the current children here, independently of the flag kept in
            ' BuildChildNodes.
            Dim blnBookingHasVisibleRequestState As Boolean

            'We need to change all service order images to be disabled if one of the child node is disabled
            If Me.ImageIndex = NodeImage.BookingWithRequest OrElse Me.ImageIndex = NodeImage.BookingWithRequestDisabled Then

                ' Only runs when the booking still shows a request image, i.e. its status has just
                ' left Request; each non-deleted child returns to the plain or disabled image
                ' according to the start date.
                For Each treChildNode As NavigatorNode In Me.Nodes
                    If TypeOf treChildNode Is ServiceOrderNode AndAlso treChildNode.Deleted = False Then
                        If Me.StartDate < GetTodayOffSet() Then
                            treChildNode.ImageIndex = NodeImage.BookingDisabled
                            treChildNode.SelectedImageIndex = NodeImage.BookingDisabledSelected
                        Else
                            treChildNode.ImageIndex = NodeImage.Booking
                            treChildNode.SelectedImageIndex = NodeImage.BookingSelected
                        End If

                        ' Same highlight test as BuildChildNodes: a -1 entry or this child's
                        ' CategoryID in the user's list.
                        If blnBookingHasVisibleRequestState = False AndAlso (TELLERAUser.NavigatorHighlightCategories.Contains(-1) OrElse TELLERAUser.NavigatorHighlightCategories.Contains(CType(treChildNode, ServiceOrderNode).CategoryID)) = True Then
                            blnBookingHasVisibleRequestState = True
                        End If
                    End If
                Next

                ' Highlighted images are kept when any child qualified, otherwise plain images;
                ' past bookings get the disabled form either way.
                If blnBookingHasVisibleRequestState Then
                    'The booking has a node whose request states are visible in the navigator. Maintain the Booking as a Request Node

                    If Me.StartDate < GetTodayOffSet() Then
                        Me.ImageIndex = NodeImage.BookingHighlightedDisabled
                        Me.SelectedImageIndex = NodeImage.BookingHighlightedDisabledSelected
                    Else
                        Me.ImageIndex = NodeImage.BookingHighlighted
                        Me.SelectedImageIndex = NodeImage.BookingHighlightedSelected
                    End If
                Else
                    If Me.StartDate < GetTodayOffSet() Then
                        Me.ImageIndex = NodeImage.BookingDisabled
                        Me.SelectedImageIndex = NodeImage.BookingDisabledSelected
                    Else
                        Me.ImageIndex = NodeImage.Booking
                        Me.SelectedImageIndex = NodeImage.BookingSelected
                    End If
                End If
            End If
        End If
    End Sub
    Public Sub UpdateHistory()
        UpdateHistory(False)
    End Sub

    ''' <summary>
    ''' Creates the history node once and reuses it; blnRefresh is handed to that node before its
    ''' history is read, and blnHistory becomes True only if at least one entry is returned.
    ''' </summary>
    Public Sub UpdateHistory(ByVal blnRefresh As Boolean)

        If treHistoryNode Is Nothing Then
            treHistoryNode = New HistoryNode
            treHistoryNode.ReservationID = Me.ReservationID
            treHistoryNode.BookingID = Me.ID
        End If
        treHistoryNode.Refresh = blnRefresh

        blnHistory = treHistoryNode.GetHistory().Count > 0
    End Sub

    ''' <summary>
    ''' Recounts comments through a throwaway CommentNode; only intComments changes, so the tree
    ''' text updates at the next rebuild.
    ''' </summary>
    Public Sub UpdateComments()
        Dim netComments As New CommentNode
        netComments.ReservationID = Me.ReservationID
        netComments.BookingID = Me.ID
        intComments = netComments.GetComments.Count
        netComments = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for reminders: a temporary node supplies the count stored in intReminders.
    ''' </summary>
    Public Sub UpdateReminders()
        Dim netReminders As New ReminderNode
        netReminders.ReservationID = Me.ReservationID
        netReminders.BookingID = Me.ID
        intReminders = netReminders.GetReminders.Count
        netReminders = Nothing
    End Sub

    ''' <summary>
    ''' Recounts attachments through a temporary AttachmentNode into intAttachments.
    ''' </summary>
    Public Sub UpdateAttachments()
        Dim netAttachments As New AttachmentNode
        netAttachments.ReservationID = Me.ReservationID
        netAttachments.BookingID = Me.ID
        intAttachments = netAttachments.GetAttachments.Count
        netAttachments = Nothing
    End Sub

    ''' <summary>
    ''' Recounts drawings through a temporary DrawingNode into intDrawings.
    ''' </summary>
    Public Sub UpdateDrawings()
        Dim netDrawings As New DrawingNode
        netDrawings.ReservationID = Me.ReservationID
        netDrawings.BookingID = Me.ID
        intDrawings = netDrawings.GetDrawings.Count
        netDrawings = Nothing
    End Sub

    ''' <summary>
    ''' Recounts user-defined fields through a temporary node into intUserDefinedFields.
    ''' </summary>
    Public Sub UpdateUserDefinedFields()
        Dim netUserDefinedFields As New UserDefinedFieldNode
        netUserDefinedFields.ReservationID = Me.ReservationID
        netUserDefinedFields.BookingID = Me.ID
        intUserDefinedFields = netUserDefinedFields.GetUserDefinedFields.Count
        netUserDefinedFields = Nothing
    End Sub

#End Region

End Class
