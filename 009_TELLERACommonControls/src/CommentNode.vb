''' <summary>
''' Navigator tree node that supplies the comments of one service order, booking or reservation as a
''' DataView. Callers set one or more of the three ID properties, then GetComments loads the view
''' through LocalList.Comments on first use and reuses it until Refresh is set, which
''' UpdateDisplayText does when it rewrites the caption with a new count. Unless ShowDeleted is set,
''' the view hides rows whose Deleted column is not 0.
''' </summary>
Public Class CommentNode
    Inherits TELLERA.Common.Controls.NavigatorNode

	#Region " Component Designer generated code "

	'Required by the Component Designer
	Private components As System.ComponentModel.IContainer

	Public Sub New(ByVal Container As System.ComponentModel.IContainer)

		' Chains to the parameterless constructor so the colour and images are set before the node
		' joins the container.
		MyClass.New()

		'Required for Windows.Forms Class Composition Designer support
		Container.Add(Me)

	End Sub

	Public Sub New()
		MyBase.New()

		'This call is required by the Component Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.
		Me.ForeColor = TELLERA.Common.Globals.Variables.NavigatorOptionsTreeNodeColor
		Me.ImageIndex = 11
		Me.SelectedImageIndex = 11
	End Sub

	'NOTE: The following procedure is required by the Component Designer
	'It can be modified using the Component Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container()
	End Sub

#End Region

    Private intServiceOrderID As Integer
    Private intBookingID As Integer
    Private intReservationID As Integer
    Private intCategoryType As Constants.CategoryType
    ''' <summary>
    ''' Cached result of GetComments; Nothing until the first load.
    ''' </summary>
    Private dvwComments As DataView

    Public Property ServiceOrderID() As Integer

        Get
            Return intServiceOrderID
        End Get

        Set(ByVal Value As Integer)
            intServiceOrderID = Value
        End Set

    End Property

    Public Property CategoryType() As Constants.CategoryType
        Get
            Return intCategoryType
        End Get
        Set(ByVal Value As Constants.CategoryType)
            intCategoryType = Value
        End Set
    End Property

    Public Property BookingID() As Integer

        Get
            Return intBookingID
        End Get

        Set(ByVal Value As Integer)
            intBookingID = Value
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
    ''' <summary>
    ''' Always goes through SetComments, so the returned view is either the cached one or a fresh
    ''' load.
    ''' </summary>
    Public Function GetComments() As DataView
        SetComments()
        Return dvwComments
    End Function

    Private Sub SetComments()
        Dim intID As Integer
        Dim intType As Constants.ParentType
        ' Later checks overwrite earlier ones, so ServiceOrderID wins over BookingID, which wins
        ' over ReservationID: with BookingID 5 and ServiceOrderID 9, the comments of service order
        ' 9 are loaded. With all three at zero, intID stays 0 and intType keeps its default value.
        If dvwComments Is Nothing OrElse Refresh Then
            If intReservationID <> 0 Then
                intID = intReservationID
                intType = Constants.ParentType.Reservation
            End If
            If intBookingID <> 0 Then
                intID = intBookingID
                intType = Constants.ParentType.Booking
            End If
            If intServiceOrderID <> 0 Then
                intID = intServiceOrderID
                intType = Constants.ParentType.ServiceOrder
            End If
            dvwComments = LocalList.Comments(intType, intID)
            If Not ShowDeleted Then
                dvwComments.RowFilter = "Deleted = 0"
            End If
        End If
    End Sub

    Public Sub UpdateDisplayText(ByVal intCommentCount As Integer)
        ' Marks the cached view as stale so the next GetComments reloads it; a count of 3 gives
        ' the caption "Comments (3)".
        Refresh = True
        Me.Text = "Comments (" & CStr(intCommentCount) & ")"
    End Sub

End Class
