Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

Public Class BillingReferenceAllocationNode
    Inherits NavigatorNode

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)

        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ForeColor = NavigatorOptionsTreeNodeColor
        ImageIndex = 33
        SelectedImageIndex = 33

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#Region " Properties "

    Public Property ReservationID As Integer

    Public Property BookingID As Integer

    Public Property ServiceOrderID As Integer

    Public Property AllocationLevel As String

#End Region

    Private dvwAllocations As DataView

    Public Function GetAllocations() As DataView
        SetAllocations()

        Return dvwAllocations
    End Function
    ''' <summary>
    ''' Queries again only when no view is cached yet or Refresh is true; otherwise the earlier
    ''' view is kept.
    ''' </summary>
    Public Sub SetAllocations()
        If dvwAllocations Is Nothing OrElse Refresh Then
            Dim ID As Integer
            Dim Type As Constants.ParentType

            ' Each non-zero ID overwrites the one before it, so ServiceOrderID takes
            ' precedence over BookingID, which takes precedence over ReservationID. If all
            ' three are 0, ID is 0 and Type keeps its default value.
            If Not ReservationID = 0 Then
                ID = ReservationID
                Type = Constants.ParentType.REReservation
            End If

            If Not BookingID = 0 Then
                ID = BookingID
                Type = Constants.ParentType.REBooking
            End If

            If Not ServiceOrderID = 0 Then
                ID = ServiceOrderID
                Type = Constants.ParentType.CPServiceOrder
            End If

            Dim objDataAccess As New DataAccessComponent
            Dim colParameters As System.Data.SqlClient.SqlParameterCollection = objDataAccess.ParameterCollection
            With colParameters
                .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
                .Add("@ID", SqlDbType.Int).Value = ID
                .Add("@Type", SqlDbType.Int).Value = Type
            End With

            dvwAllocations = objDataAccess.Retrieve("tellera_RES_BillingReferenceAllocation", "Sequence", colParameters)

            ' With no rows, AllocationLevel keeps whatever value it had before.
            If dvwAllocations.Count > 0 Then
                AllocationLevel = dvwAllocations(0)("Level")
            End If

        End If
    End Sub

End Class
