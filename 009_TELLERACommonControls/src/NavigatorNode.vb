''' <summary>
''' Tree node type that holds per-node flags plus a large set of shared display switches. The
''' instance flags Locked, Refresh and Deleted are only stored here, while ParentNode also adds or
''' removes a BlankNode child so that a node marked as a parent has a child before any real children
''' are added. The Show switches are Shared, so one assignment changes the value that every
''' NavigatorNode and subclass instance reads, and nothing here rebuilds nodes when they change.
''' BuildChildNodes is an empty overridable hook for derived types.
''' </summary>
Public Class NavigatorNode
    Inherits System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Holds the container created by InitializeComponent; Dispose releases it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Backs ParentNode; changing it through the property also adds or removes the BlankNode child.
    ''' </summary>
    Private blnParentNode As Boolean
    ''' <summary>
    ''' Backs Locked, Refresh and Deleted in turn; these per-node flags are only stored and
    ''' returned, with no checks or side effects in this class.
    ''' </summary>
    Private blnLocked As Boolean
    Private blnRefresh As Boolean
    Private blnDeleted As Boolean

    ''' <summary>
    ''' Shared display switches: there is one copy for the whole application domain rather than one
    ''' per node, and each starts False until a caller sets it through the matching Shared property.
    ''' </summary>
    Private Shared blnShowOld As Boolean
    Private Shared blnShowCancelled As Boolean
    Private Shared blnShowDeleted As Boolean
    Private Shared blnShowReservationProperties As Boolean
    Private Shared blnShowReservationReminders As Boolean
    Private Shared blnShowReservationComments As Boolean
    Private Shared blnShowReservationUDFs As Boolean
    Private Shared blnShowReservationAttachments As Boolean
    Private Shared blnShowReservationHistory As Boolean
    Private Shared blnShowReservationEmails As Boolean
    Private Shared blnShowBookingProperties As Boolean
    Private Shared blnShowBookingReminders As Boolean
    Private Shared blnShowBookingComments As Boolean

    Private Shared blnShowBookingAttachments As Boolean
    Private Shared blnShowBookingHistory As Boolean
    Private Shared blnShowServiceOrderProperties As Boolean
    Private Shared blnShowServiceOrderReminders As Boolean
    Private Shared blnShowServiceOrderComments As Boolean
    Private Shared blnShowServiceOrderAttachments As Boolean
    Private Shared blnShowServiceOrderUDFs As Boolean
    Private Shared blnShowServiceOrderHistory As Boolean
    Private Shared blnShowServiceOrderDetailHistory As Boolean
    Private Shared blnShowReservationTransactions As Boolean
    Private Shared blnShowBookingDrawings As Boolean

    ''' <summary>
    ''' Underscore-named switches with the same Shared behaviour as the bln fields above; the first
    ''' one backs ShowBookingUserDefinedFields.
    ''' </summary>
    Private Shared _ShowBookingUserDefinedFields As Boolean
    Private Shared _ShowReservationBillingReferenceAllocations As Boolean
    Private Shared _ShowBookingBillingReferenceAllocations As Boolean
    Private Shared _ShowServiceOrderBillingReferenceAllocations As Boolean
    Private Shared _ShowReservationPONumberAllocations As Boolean
    Private Shared _ShowBookingPONumberAllocations As Boolean
    Private Shared _ShowServiceOrderPONumberAllocations As Boolean

    ''' <summary>
    ''' Designer-style constructor: MyClass.New runs this class's parameterless constructor, so
    ''' InitializeComponent has already created components before the node is added to Container;
    ''' passing Nothing fails at the Add call.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        'Required for Win.Form Designer Support
        Container.Add(Me)
    End Sub
    ''' <summary>
    ''' Calls TreeNode's parameterless constructor, so the node starts with empty text and no
    ''' children, then creates the components container.
    ''' </summary>
    Public Sub New()
        MyBase.new()

        'This call is required by the Win Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Releases the components container only when disposing is True; a call with False does
    ''' nothing.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        'This method is required by the Win Form Designer
        components = New System.ComponentModel.Container
    End Sub


    ''' <summary>
    ''' Only stored: setting Locked does not block label editing or removal within this class.
    ''' </summary>
    Public Property Locked() As Boolean
        Get
            Locked = blnLocked
        End Get
        Set(ByVal value As Boolean)
            blnLocked = value
        End Set
    End Property
    ''' <summary>
    ''' The setter adds or removes a BlankNode child to match the flag; the getter just returns the
    ''' stored value.
    ''' </summary>
    Public Property ParentNode() As Boolean
        Get
            ParentNode = blnParentNode
        End Get
        Set(ByVal value As Boolean)
            blnParentNode = value
            ' Adds the placeholder only to a childless node that is not itself a BlankNode.
            ' Example: setting True on an empty node gives Nodes.Count 1; setting True again finds
            ' FirstNode set and adds nothing; a node that already has real children is left alone.
            If blnParentNode = True AndAlso Not TypeOf (Me) Is BlankNode AndAlso Me.FirstNode Is Nothing Then
                Me.Nodes.Add(New BlankNode)
            ElseIf blnParentNode = False AndAlso Not (Me.FirstNode Is Nothing) AndAlso TypeOf Me.FirstNode Is BlankNode Then
                Me.FirstNode.Remove()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only stored here; setting it triggers no reload or redraw in this class.
    ''' </summary>
    Public Property Refresh() As Boolean
        Get
            Refresh = blnRefresh
        End Get
        Set(ByVal value As Boolean)
            blnRefresh = value
        End Set
    End Property

    ''' <summary>
    ''' Shared switch: setting ShowOld through any node, or through the class, changes the value
    ''' every NavigatorNode reads.
    ''' </summary>
    Public Shared Property ShowOld() As Boolean
        Get
            ShowOld = blnShowOld
        End Get
        Set(ByVal value As Boolean)
            blnShowOld = value
        End Set
    End Property
    Public Shared Property ShowCancelled() As Boolean
        Get
            ShowCancelled = blnShowCancelled
        End Get
        Set(ByVal value As Boolean)
            blnShowCancelled = value
        End Set
    End Property
    ''' <summary>
    ''' Shared, and separate from the per-node Deleted flag below; setting one does not update the
    ''' other.
    ''' </summary>
    Public Shared Property ShowDeleted() As Boolean
        Get
            ShowDeleted = blnShowDeleted
        End Get
        Set(ByVal value As Boolean)
            blnShowDeleted = value
        End Set
    End Property
    ''' <summary>
    ''' Per-node flag, only stored; setting it does not remove the node from its tree.
    ''' </summary>
    Public Property Deleted() As Boolean
        Get
            Deleted = blnDeleted
        End Get
        Set(ByVal value As Boolean)
            blnDeleted = value
        End Set
    End Property

    ''' <summary>
    ''' Reservation switches: each Shared property reads and writes its own field, with no
    ''' validation or change notification.
    ''' </summary>
    Public Shared Property ShowReservationProperties() As Boolean
        Get
            ShowReservationProperties = blnShowReservationProperties
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationProperties = value
        End Set
    End Property

    Public Shared Property ShowReservationReminders() As Boolean
        Get
            ShowReservationReminders = blnShowReservationReminders
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationReminders = value
        End Set
    End Property

    Public Shared Property ShowReservationComments() As Boolean
        Get
            ShowReservationComments = blnShowReservationComments
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationComments = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by blnShowReservationUDFs; the property name and the field name differ.
    ''' </summary>
    Public Shared Property ShowReservationUserDefinedFields() As Boolean
        Get
            ShowReservationUserDefinedFields = blnShowReservationUDFs
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationUDFs = value
        End Set
    End Property

    Public Shared Property ShowReservationAttachments() As Boolean
        Get
            ShowReservationAttachments = blnShowReservationAttachments
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationAttachments = value
        End Set
    End Property

    Public Shared Property ShowReservationHistory() As Boolean
        Get
            ShowReservationHistory = blnShowReservationHistory
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationHistory = value
        End Set
    End Property

    Public Shared Property ShowReservationEmails() As Boolean
        Get
            ShowReservationEmails = blnShowReservationEmails
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationEmails = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by blnShowReservationTransactions, which is declared among the ServiceOrder fields.
    ''' </summary>
    Public Shared Property ShowReservationTransactions() As Boolean
        Get
            ShowReservationTransactions = blnShowReservationTransactions
        End Get
        Set(ByVal value As Boolean)
            blnShowReservationTransactions = value
        End Set
    End Property


    ''' <summary>
    ''' Booking switches, with the same plain Shared get and set as the Reservation group.
    ''' </summary>
    Public Shared Property ShowBookingProperties() As Boolean
        Get
            ShowBookingProperties = blnShowBookingProperties
        End Get
        Set(ByVal value As Boolean)
            blnShowBookingProperties = value
        End Set
    End Property

    Public Shared Property ShowBookingReminders() As Boolean
        Get
            ShowBookingReminders = blnShowBookingReminders
        End Get
        Set(ByVal value As Boolean)
            blnShowBookingReminders = value
        End Set
    End Property

    Public Shared Property ShowBookingComments() As Boolean
        Get
            ShowBookingComments = blnShowBookingComments
        End Get
        Set(ByVal value As Boolean)
            blnShowBookingComments = value
        End Set
    End Property
    Public Shared Property ShowBookingAttachments() As Boolean
        Get
            ShowBookingAttachments = blnShowBookingAttachments
        End Get
        Set(ByVal value As Boolean)
            blnShowBookingAttachments = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by blnShowBookingDrawings, which is declared last in the bln field list.
    ''' </summary>
    Public Shared Property ShowBookingDrawings() As Boolean
        Get
            ShowBookingDrawings = blnShowBookingDrawings
        End Get
        Set(ByVal value As Boolean)
            blnShowBookingDrawings = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by the underscore field _ShowBookingUserDefinedFields rather than a bln field.
    ''' </summary>
    Public Shared Property ShowBookingUserDefinedFields() As Boolean
        Get
            ShowBookingUserDefinedFields = _ShowBookingUserDefinedFields
        End Get
        Set(ByVal Value As Boolean)
            _ShowBookingUserDefinedFields = Value
        End Set
    End Property
    Public Shared Property ShowBookingHistory() As Boolean
        Get
            ShowBookingHistory = blnShowBookingHistory
        End Get
        Set(ByVal value As Boolean)
            blnShowBookingHistory = value
        End Set
    End Property
    ''' <summary>
    ''' ServiceOrder switches, following the same Shared pattern.
    ''' </summary>
    Public Shared Property ShowServiceOrderProperties() As Boolean
        Get
            ShowServiceOrderProperties = blnShowServiceOrderProperties
        End Get
        Set(ByVal value As Boolean)
            blnShowServiceOrderProperties = value
        End Set
    End Property
    Public Shared Property ShowServiceOrderReminders() As Boolean
        Get
            ShowServiceOrderReminders = blnShowServiceOrderReminders
        End Get
        Set(ByVal value As Boolean)
            blnShowServiceOrderReminders = value
        End Set
    End Property
    Public Shared Property ShowServiceOrderComments() As Boolean
        Get
            ShowServiceOrderComments = blnShowServiceOrderComments
        End Get
        Set(ByVal value As Boolean)
            blnShowServiceOrderComments = value
        End Set
    End Property
    Public Shared Property ShowServiceOrderAttachments() As Boolean
        Get
            ShowServiceOrderAttachments = blnShowServiceOrderAttachments
        End Get
        Set(ByVal value As Boolean)
            blnShowServiceOrderAttachments = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by blnShowServiceOrderUDFs.
    ''' </summary>
    Public Shared Property ShowServiceOrderUserDefinedFields() As Boolean
        Get
            ShowServiceOrderUserDefinedFields = blnShowServiceOrderUDFs
        End Get
        Set(ByVal value As Boolean)
            blnShowServiceOrderUDFs = value
        End Set
    End Property
    Public Shared Property ShowServiceOrderHistory() As Boolean
        Get
            ShowServiceOrderHistory = blnShowServiceOrderHistory
        End Get
        Set(ByVal value As Boolean)
            blnShowServiceOrderHistory = value
        End Set
    End Property
    ''' <summary>
    ''' Separate from ShowServiceOrderHistory; setting one leaves the other unchanged.
    ''' </summary>
    Public Shared Property ShowServiceOrderDetailHistory() As Boolean
        Get
            ShowServiceOrderDetailHistory = blnShowServiceOrderDetailHistory
        End Get
        Set(ByVal value As Boolean)
            blnShowServiceOrderDetailHistory = value
        End Set
    End Property

    ''' <summary>
    ''' Billing reference allocation switches, one each for Reservation, Booking and ServiceOrder,
    ''' each backed by its own underscore field.
    ''' </summary>
    Public Shared Property ShowReservationBillingReferenceAllocations() As Boolean
        Get
            ShowReservationBillingReferenceAllocations = _ShowReservationBillingReferenceAllocations
        End Get
        Set(ByVal value As Boolean)
            _ShowReservationBillingReferenceAllocations = value
        End Set
    End Property

    Public Shared Property ShowBookingBillingReferenceAllocations() As Boolean
        Get
            ShowBookingBillingReferenceAllocations = _ShowBookingBillingReferenceAllocations
        End Get
        Set(ByVal value As Boolean)
            _ShowBookingBillingReferenceAllocations = value
        End Set
    End Property

    Public Shared Property ShowServiceOrderBillingReferenceAllocations() As Boolean
        Get
            ShowServiceOrderBillingReferenceAllocations = _ShowServiceOrderBillingReferenceAllocations
        End Get
        Set(ByVal value As Boolean)
            _ShowServiceOrderBillingReferenceAllocations = value
        End Set
    End Property

    ''' <summary>
    ''' PO number allocation switches, likewise one each for Reservation, Booking and ServiceOrder.
    ''' </summary>
    Public Shared Property ShowReservationPONumberAllocations() As Boolean
        Get
            ShowReservationPONumberAllocations = _ShowReservationPONumberAllocations
        End Get
        Set(ByVal value As Boolean)
            _ShowReservationPONumberAllocations = value
        End Set
    End Property

    Public Shared Property ShowBookingPONumberAllocations() As Boolean
        Get
            ShowBookingPONumberAllocations = _ShowBookingPONumberAllocations
        End Get
        Set(ByVal value As Boolean)
            _ShowBookingPONumberAllocations = value
        End Set
    End Property

    Public Shared Property ShowServiceOrderPONumberAllocations() As Boolean
        Get
            ShowServiceOrderPONumberAllocations = _ShowServiceOrderPONumberAllocations
        End Get
        Set(ByVal value As Boolean)
            _ShowServiceOrderPONumberAllocations = value
        End Set
    End Property

    ''' <summary>
    ''' Overridable hook with an empty base body: calling it on a type that does not override it
    ''' adds no children and leaves ParentNode's placeholder untouched.
    ''' </summary>
    Public Overridable Sub BuildChildNodes()

    End Sub

End Class
