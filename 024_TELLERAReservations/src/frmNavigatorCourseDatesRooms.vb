' Dialog that lists rooms from a DataView supplied by the caller and returns the chosen room's ID.
' The view is bound to the grid on Load. OK or a grid double-click stores the ID from the selected
' row, sets DialogResult to OK and closes, after which the caller reads RoomID. Cancel closes
' without setting either.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.BaseObjects
Public Class frmNavigatorCourseDatesRooms
    Inherits GenericForm 

#Region " Private Properties "

    Private dvwRooms As DataView
    Private intRoomID As Integer

#End Region

#Region " Public Properties "

    Public Sub New(ByVal dvw As DataView)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dvwRooms = dvw

    End Sub

    Public ReadOnly Property RoomID() As Integer
        Get
            ' Stays 0 unless a selection completed, so callers should check DialogResult first.
            Return intRoomID
        End Get
    End Property

#End Region

#Region " Event Handlers "

    Private Sub frmNavigatorCourseDatesRooms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, dgvRooms.DoubleClick
        SelectRoom()
    End Sub

#End Region

#Region " Private Methods "

    Private Sub FillForm()
        Try
            Me.Text = "Select " & TELLERASettings.RoomTitleSingular
            Me.dgvRooms.DataSource = dvwRooms

            ' Assumes the view's first two columns are building and room; the headers take the
            ' configured singular titles.
            Me.dgvRooms.Columns.Item(0).HeaderText = TELLERASettings.BuildingTitleSingular
            Me.dgvRooms.Columns.Item(1).HeaderText = TELLERASettings.RoomTitleSingular

            If Not Me.dgvRooms.ColumnsSaved Then
                Me.dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SelectRoom()
        Try
            ' With no row highlighted, the exception goes to ErrorHandler and the dialog stays
            ' open.
            If Me.dgvRooms.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            ' The ID comes from the cell at index ColumnsVisible. A value CInt cannot convert ends
            ' in ErrorHandler, with RoomID unchanged and the dialog still open.
            intRoomID = CInt(Me.dgvRooms.RowSelected.Cells(Me.dgvRooms.ColumnsVisible).Value)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
