''' <summary>
''' Navigator node that loads the attachments of one reservation, booking or service order and
''' caches them as a DataView.
''' </summary>
Public Class AttachmentNode
    Inherits NavigatorNode

    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        Me.ForeColor = TELLERA.Common.Globals.Variables.NavigatorOptionsTreeNodeColor
        Me.ImageIndex = 12
        Me.SelectedImageIndex = 12
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Private dvwAttachments As DataView

    Public Property ReservationID As Integer

    Public Property BookingID As Integer

    Public Property ServiceOrderID As Integer

    Public Function GetAttachments() As DataView
        SetAttachments()
        Return dvwAttachments
    End Function

    ''' <summary>
    ''' As for comments and reminders, the last non-zero ID wins: service order over booking over
    ''' reservation. The view is reused until Refresh is set.
    ''' </summary>
    Private Sub SetAttachments()
        Dim intID As Integer
        Dim intType As Constants.ParentType
        If dvwAttachments Is Nothing OrElse Refresh Then
            If ReservationID <> 0 Then
                intID = ReservationID
                intType = Constants.ParentType.Reservation
            End If
            If BookingID <> 0 Then
                intID = BookingID
                intType = Constants.ParentType.Booking
            End If
            If ServiceOrderID <> 0 Then
                intID = ServiceOrderID
                intType = Constants.ParentType.ServiceOrder
            End If
            dvwAttachments = LocalList.Attachments(intType, intID)
        End If
    End Sub

    ''' <summary>
    ''' Sets Refresh so the next GetAttachments reloads. A count of 2 gives "Attachments (2)".
    ''' </summary>
    Public Sub UpdateDisplayText(ByVal intAttachmentCount As Integer)
        Refresh = True
        Me.Text = "Attachments (" & CStr(intAttachmentCount) & ")"
    End Sub

End Class
