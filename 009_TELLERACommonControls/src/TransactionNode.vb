' Navigator tree node that lists one reservation's transactions. GetTransactions loads the
' DataView from List.Transactions on first use or whenever the inherited Refresh flag is set, and
' otherwise returns the cached view; UpdateDisplayText sets that flag and shows the count in the
' caption.
Imports TELLERA.Common.Data.LocalData

''' <summary>
''' Stores reservation transactions.
''' </summary>
Public Class TransactionNode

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
        Me.ImageIndex = Constants.NavigatorImages.Transactions
        Me.SelectedImageIndex = Constants.NavigatorImages.Transactions
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        'TransactionNode

    End Sub

#Region " Public Properties "
    ''' <summary>
    ''' Get or set a reservation's ID.
    ''' </summary>
    Public Property ReservationID As Integer

    ''' <summary>
    ''' Returns a data view of a reservation's transactions.
    ''' </summary>
    Public Function GetTransactions() As DataView
        SetTransactions()
        Return dvwTransactions
    End Function
#End Region

#Region " Private Properties "
    Private dvwTransactions As DataView
#End Region

#Region " Methods "

    Private Sub SetTransactions()

        Dim intObjectID As Integer

        ' When ReservationID is still 0, the query is made with ID 0.
        If (dvwTransactions Is Nothing) OrElse Me.Refresh Then
            If Me.ReservationID <> 0 Then
                intObjectID = Me.ReservationID
            End If
            dvwTransactions = List.Transactions(intObjectID)
        End If

    End Sub

    Public Sub UpdateDisplayText(ByVal intTransactionCount As Integer)
        Me.Refresh = True
        ' A count of 3 shows as "Transactions (3)"; Refresh stays set, so the next GetTransactions
        ' call reloads.
        Me.Text = "Transactions (" & CStr(intTransactionCount) & ")"
    End Sub

#End Region

End Class
