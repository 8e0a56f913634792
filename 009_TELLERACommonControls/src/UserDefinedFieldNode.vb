' Navigator tree node that lists user defined fields for a service order, booking or reservation.
' GetUserDefinedFields builds the DataView from LocalList on first use or when the inherited
' Refresh flag is set, and returns the cached view otherwise; UpdateDisplayText sets that flag and
' puts the count in the caption.
Imports TELLERA.Common.Data.LocalData

''' <summary>
''' Stores reservation user defined fields.
''' </summary>
Public Class UserDefinedFieldNode

    Inherits NavigatorNode

    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.ForeColor = Common.Globals.Variables.NavigatorOptionsTreeNodeColor
        Me.ImageIndex = Constants.NavigatorImages.UserDefinedFields
        Me.SelectedImageIndex = Constants.NavigatorImages.UserDefinedFields
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        'UserDefinedFieldNode

    End Sub

#Region " Public Properties "
    ''' <summary>
    ''' Get or set a reservation's ID.
    ''' </summary>
    Public Property ReservationID As Integer

    ''' <summary>
    ''' Get or set a booking's ID.
    ''' </summary>
    Public Property BookingID As Integer

    ''' <summary>
    ''' Get or set a service order's ID.
    ''' </summary>
    Public Property ServiceOrderID As Integer

    ''' <summary>
    ''' Returns a data view of a reservation's user defined fields.
    ''' </summary>
    Public Function GetUserDefinedFields() As DataView
        SetUserDefinedFields()
        Return dvwUserDefinedFields
    End Function
#End Region

#Region " Private Properties "
    Private dvwUserDefinedFields As DataView
#End Region

#Region " Methods "

    Private Sub SetUserDefinedFields()

        If (dvwUserDefinedFields Is Nothing) OrElse Me.Refresh Then
            ' The first non-zero ID picks the parent: service order, then booking, then
            ' reservation. With ServiceOrderID 5 and BookingID 7 the fields of service order 5 are
            ' loaded; with both 0 the reservation's ID is used even if it is 0.
            If Me.ServiceOrderID <> 0 Then
                dvwUserDefinedFields = LocalList.UserDefinedFields(Constants.ParentType.ServiceOrder, Me.ServiceOrderID)
            ElseIf Me.BookingID <> 0 Then
                dvwUserDefinedFields = LocalList.UserDefinedFields(Constants.ParentType.Booking, Me.BookingID)
            Else
                dvwUserDefinedFields = LocalList.UserDefinedFields(Constants.ParentType.Reservation, Me.ReservationID)
            End If
            ' Unless the inherited ShowDeleted is set, rows flagged deleted are filtered out of
            ' the view.
            If Not ShowDeleted Then
                dvwUserDefinedFields.RowFilter = "Deleted = 0"
            End If
        End If

    End Sub

    Public Sub UpdateDisplayText(ByVal intUDFCount As Integer)
        Me.Refresh = True
        Me.Text = "User Defined Field (" & CStr(intUDFCount) & ")"
    End Sub

#End Region

End Class
