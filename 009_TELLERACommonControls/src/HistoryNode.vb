' A navigator tree node that holds IDs for a reservation, booking, service order and service order
' detail, plus a category type, and loads history for the most specific nonzero ID. GetHistory
' calls SetHistory, which queries LocalList.History only when no view is cached yet or when
' Refresh is true. Otherwise it keeps the cached DataView. IncludeChildHistory is passed to that
' lookup, so set it and the IDs before the first GetHistory call. Changes made later take effect
' only on a refreshing call.
Imports System.ComponentModel
Imports TELLERA.Common.Globals.Functions
Public Class HistoryNode
	Inherits NavigatorNode

#Region " Component Designer generated code "

	''' <summary>
	''' Adding the node to the container ties its lifetime to that container, so it is disposed
	''' along with it.
	''' </summary>
	Public Sub New(ByVal Container As System.ComponentModel.IContainer)
		MyClass.New()

		'Required for Windows.Forms Class Composition Designer support
		Container.Add(Me)

	End Sub

	Public Sub New()
		MyBase.New()

		'This call is required by the Component Designer.
		InitializeComponent()
		ForeColor = TELLERA.Common.Globals.Variables.NavigatorOptionsTreeNodeColor
		' Both image indexes are set to the History image, so the icon stays the same when the
		' node is selected.
		ImageIndex = CType(Constants.NavigatorImages.History, Integer)
		SelectedImageIndex = CType(Constants.NavigatorImages.History, Integer)
	End Sub

	'Required by the Component Designer
	Private components As System.ComponentModel.IContainer

	' NOTE: The following procedure is required by the Component Designer
	' It can be modified using the Component Designer.  
	' Do not modify it using the code editor.
	<DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container()
	End Sub

#End Region

	Private intServiceOrderDetailID As Integer
	Public Property ServiceOrderDetailID() As Integer
		Get
			Return intServiceOrderDetailID
		End Get
		Set(ByVal Value As Integer)
			intServiceOrderDetailID = Value
		End Set
	End Property

	Private intServiceOrderID As Integer
	Public Property ServiceOrderID() As Integer
		Get
			Return intServiceOrderID
		End Get
		Set(ByVal Value As Integer)
			intServiceOrderID = Value
		End Set
	End Property

	Private intCategoryType As Constants.CategoryType
	Public Property CategoryType() As Constants.CategoryType
		Get
			Return intCategoryType
		End Get
		Set(ByVal Value As Constants.CategoryType)
			intCategoryType = Value
		End Set
	End Property

	Private intBookingID As Integer
	Public Property BookingID() As Integer
		Get
			Return intBookingID
		End Get
		Set(ByVal Value As Integer)
			intBookingID = Value
		End Set
	End Property

	Private intReservationID As Integer
	Public Property ReservationID() As Integer
		Get
			Return intReservationID
		End Get
		Set(ByVal Value As Integer)
			intReservationID = Value
		End Set
	End Property

	''' <summary>
	''' Cached result. It is Nothing until SetHistory first runs and is replaced only when Refresh
	''' is true.
	''' </summary>
	Private dvwHistory As DataView
    Private _IncludeChildHistory As Boolean
    Public Property IncludeChildHistory() As Boolean
        Get
            Return _IncludeChildHistory
        End Get
        Set(ByVal Value As Boolean)
            _IncludeChildHistory = Value
        End Set
    End Property
    Public Function GetHistory() As DataView
        SetHistory()
        Return dvwHistory
    End Function

	Public Sub SetHistory()
		Dim objParentType As Constants.ParentType
		Dim intID As Integer

		' Each later check overwrites the earlier ones, so the priority is detail, then service
		' order, then booking, then reservation. For example, with BookingID 5 and ServiceOrderID
		' 9, the lookup uses ServiceOrder with ID 9. If all four IDs are zero, the lookup receives
		' the default ParentType value and ID 0.
		If (dvwHistory Is Nothing) OrElse Refresh Then
			' determine the History lookup parameters to use
			If intReservationID <> 0 Then
				objParentType = Constants.ParentType.Reservation
				intID = intReservationID
			End If

            If intBookingID <> 0 Then
                objParentType = Constants.ParentType.Booking
                intID = intBookingID
            End If

            If intServiceOrderID <> 0 Then
				objParentType = Constants.ParentType.ServiceOrder
				intID = intServiceOrderID
			End If

			If intServiceOrderDetailID <> 0 Then
				objParentType = Constants.ParentType.ServiceOrderDetail
				intID = intServiceOrderDetailID
			End If

            ' get the History data
            dvwHistory = LocalList.History(objParentType, intID, IncludeChildHistory)

        End If
	End Sub

End Class
