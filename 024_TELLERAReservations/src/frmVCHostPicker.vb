' Shows a caller-supplied DataView of hosts in a grid and returns the chosen row's ID. The
' constructor stores the view and Load binds it to the grid. Select, by button or by double-click,
' writes the row's "ID" into BookingID and closes with OK. Cancel closes with Cancel, so BookingID
' is set only on the OK path.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class frmVCHostPicker

#Region " Private "

    Private dvwVCHosts As DataView

#End Region

#Region " Public "

    Public Property BookingID As Integer

#End Region

#Region " Form subs/functions "

    Private Sub frmVCHostPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            'set the datagridview source
            dgvVCHosts.DataSource = dvwVCHosts
            ' Columns are picked by position, so this relies on the view's column order; a view
            ' with fewer than five columns throws here.
            dgvVCHosts.Columns(3).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvVCHosts.Columns(4).HeaderText = Variables.TELLERASettings.RoomTitleSingular

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    'select button
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click, dgvVCHosts.DoubleClick
        Try
            ' Any error, this one included, goes to ErrorHandler without closing the form, so the
            ' user can pick again.
            If dgvVCHosts.SelectedRows.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            ' If the "ID" cell cannot convert to Integer, CInt throws and the dialog stays open.
            Me.BookingID = CInt(dgvVCHosts.RowSelected.Cells("ID").Value)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    'cancel button
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region " Public methods "
    ''' <summary>
    ''' The reference is kept rather than copied, so the grid shows the caller's view with its
    ''' current sort and filter.
    ''' </summary>
    Public Sub New(ByVal dvw As DataView)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.dvwVCHosts = dvw
    End Sub

#End Region

End Class
