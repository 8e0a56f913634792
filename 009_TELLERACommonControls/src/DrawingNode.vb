' Represents a navigator tree node for a booking's drawings, loading a DataView of drawing rows on
' demand and caching it. GetDrawings calls SetDrawings, which queries List.Drawings with the
' booking parent type and the stored BookingID. It runs the query only when no view is cached yet
' or the inherited Refresh flag is set. UpdateDisplayText sets that flag and writes the count into
' the node text, so the next GetDrawings reloads the view.
Imports TELLERA.Common.Globals.Variables
Imports System.Data

Public Class DrawingNode
    Inherits NavigatorNode
    Private components As System.ComponentModel.IContainer

    Private intBookingID As Integer
    Private intReservationID As Integer
    Private dvwDrawings As DataView
#Region "Constructor"
    ''' <summary>
    ''' Container constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' Chains to the parameterless constructor first, so the color and image indexes are set
        ' before the node is added to the container.
        Me.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        InitializeComponent()
        Me.ForeColor = NavigatorOptionsTreeNodeColor
        Me.ImageIndex = Constants.NavigatorImages.Drawings
        Me.SelectedImageIndex = Constants.NavigatorImages.Drawings
    End Sub


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container

    End Sub

#End Region

#Region "Properties"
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

#Region "Methods"
#Region "Public Methods"

    Public Function GetDrawings() As DataView

        Call SetDrawings()

        Return dvwDrawings
    End Function
#End Region

#Region "Private Methods"
    Private Sub SetDrawings()

        ' For example, the first call finds dvwDrawings Nothing and loads. Later calls return the
        ' same cached view until Refresh becomes True.
        If dvwDrawings Is Nothing OrElse Me.Refresh Then
            ' Set BookingID before the first load, because the query uses its value at that
            ' moment; an unset ID is 0.
            dvwDrawings = List.Drawings(Constants.ParentType.Booking, intBookingID)
        End If

    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Called by BookingForm to update count in node text
    ''' </summary>
    ''' <param name="intDrawingCount"></param>
    ''' <remarks></remarks>
    Public Sub UpdateDisplayText(ByVal intDrawingCount As Integer)
        ' Marks the cached view stale, so the next GetDrawings requery matches the new count.
        Me.Refresh = True
        Me.Text = "Drawings (" & intDrawingCount & ")"
    End Sub
End Class
