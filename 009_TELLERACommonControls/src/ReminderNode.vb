' A navigator node that loads and caches the reminders for a service order, booking or
' reservation. Callers set the ID properties, then call GetReminders, which delegates to
' SetReminders; SetReminders reloads only when nothing is cached or the inherited Refresh flag is
' set. UpdateDisplayText sets that flag and shows the count in the caption, so the next
' GetReminders fetches fresh data.
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports TELLERA.Common.Globals

Public Class ReminderNode
    Inherits TELLERA.Common.Controls.NavigatorNode

#Region "Class-level Variables"

    Private components As IContainer
    Private intServiceOrderID As Integer
    Private intBookingID As Integer
    Private intReservationID As Integer
    Private intCategoryType As Constants.CategoryType
    Private dvwReminders As DataView

#End Region

#Region "Constructors"

    Public Sub New(ByVal Container As IContainer)
        MyClass.New()

        Container.Add(Me)
    End Sub
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        Me.ForeColor = Variables.NavigatorOptionsTreeNodeColor
        Me.ImageIndex = 10
        Me.SelectedImageIndex = 10
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

#Region "Class Properties"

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

#End Region

#Region "Class Methods"

    Public Function GetReminders() As DataView

        SetReminders()

        Return dvwReminders

    End Function

    Private Sub SetReminders()

        Dim intID As Integer
        Dim intParentType As Constants.ParentType

        If dvwReminders Is Nothing OrElse Me.Refresh Then

            ' Later checks overwrite earlier ones, so a service order ID wins over a booking ID,
            ' which wins over a reservation ID; if all three are zero, intID stays 0 with the
            ' enum's default parent type.
            If Not intReservationID = 0 Then
                intID = Me.intReservationID
                intParentType = Constants.ParentType.Reservation
            End If

            If Not intBookingID = 0 Then
                intID = intBookingID
                intParentType = Constants.ParentType.Booking
            End If

            If Not intServiceOrderID = 0 Then
                intID = intServiceOrderID
                intParentType = Constants.ParentType.ServiceOrder
            End If

            dvwReminders = LocalList.Reminders(intParentType, intID)

            ' Unless ShowDeleted is on, only rows with Deleted = 0 are kept; the filter is set on
            ' the view that LocalList.Reminders returned.
            If ShowDeleted = False Then dvwReminders.RowFilter = "Deleted = 0"

        End If

    End Sub

    Public Sub UpdateDisplayText(ByVal intReminderCount As Integer)

        Me.Refresh = True

        ' With a count of 3, the caption becomes "Reminders (3)".
        Me.Text = "Reminders (" & intReminderCount & ")"

    End Sub

#End Region

End Class
