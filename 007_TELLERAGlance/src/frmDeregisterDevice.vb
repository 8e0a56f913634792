Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' Lists the devices registered to a chosen profile's rooms and deregisters one after the user
''' confirms.
''' </summary>
Public Class frmDeregisterDevice

    ' Singleton instance
    Private Shared _instance As frmDeregisterDevice

    ' Gets the instance of this class.
    Public Shared ReadOnly Property Instance() As frmDeregisterDevice
        Get

            ' Closing the form disposes it, so a new instance is created here rather than
            ' returning a dead one.
            If _instance Is Nothing OrElse _instance.IsDisposed = True Then

                _instance = New frmDeregisterDevice

            End If

            Return _instance

        End Get
    End Property

#Region " Form Events "

    ' On Form's Load, populate the form.
    Private Sub frmDeregisterDevice_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Populate the form
        FillForm()

    End Sub

    ' Fill list when profile is selected
    Private Sub cboProfile_SelectedValueValidated(sender As Object, e As System.EventArgs) Handles cboProfile.SelectedValueValidated, cboProfile.SelectionChangeCommitted

        ' Fill list of rooms
        FillList()

    End Sub

    ' Call the function to Deregister the selected device.
    Private Sub btnDeregister_Click(sender As Object, e As System.EventArgs) Handles btnDeregister.Click

        ' Deregister device
        Deregister()

    End Sub

    ' Close the form.
    Private Sub btnClose_Click(sender As Object, e As System.EventArgs) Handles btnClose.Click

        ' Close the form.
        Me.Close()

    End Sub

#End Region

#Region " Methods "

    ' Populates the form.
    Private Sub FillForm()

        ' This replaces the designer value of 4 before any data is bound.
        Try

            ' Prepare grid
            dgvRooms.ColumnsVisible = 2

            ' Populate profile combo
            cboProfile.DataSource = GetProfiles(True, True)

            ' Prepare picker
            cboProfile.SelectNothing()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ' Fill list of rooms
    Private Sub FillList()

        ' Holds the connection and transaction for the procedure.
        Dim db As DataAccessComponent = Nothing
        Dim param As SqlClient.SqlParameterCollection

        Try
            ' Check if a profile is selected
            If cboProfile.CheckValueSelected() = CheckValue.SelectNothing Then
                ' With no profile picked, clear the grid so an earlier profile's devices do not
                ' stay on screen.
                dgvRooms.DataSource = Nothing
                Exit Sub
            End If

            ' Instantiate a new DataAccessComponent
            db = New DataAccessComponent

            ' Obtain the database parameters from the database parameter collection
            param = db.ParameterCollection
            ' SelectedValue is the profile's ID, since the combo's ValueMember is "ID".
            param.Add("@ProfileID", Data.SqlDbType.Int).Value = cboProfile.SelectedValue

            ' Execute stored procedure and retrieve data
            Dim dvRooms As DataView = db.Retrieve("DRS_List_RegisteredDevices", "Building, Room", param)

            ' Fill grid.
            dgvRooms.DataSource = dvRooms

            ' Set column headers
            dgvRooms.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            ' Columns 0 and 1 must stay Building and Room, matching the sort order passed to
            ' Retrieve.
            dgvRooms.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            If db IsNot Nothing Then db.Dispose()
        End Try

    End Sub

    ' Deregister the selected device
    Private Sub Deregister()

        ' Holds the connection and transaction for the procedure.
        Dim db As DataAccessComponent = Nothing
        Dim param As SqlClient.SqlParameterCollection

        ' A missing selection is thrown so ErrorHandler shows the message, and answering No leaves
        ' before the database is touched.
        Try
            ' Ensure a room is selected in the grid.
            If dgvRooms.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            ' Confirm Deregister
            If MessageBox.Show("Are you sure you want to Deregister the selected Device?", "Deregister Device", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            ' Instantiate a new DataAccessComponent
            db = New DataAccessComponent

            ' Obtain the database parameters from the database parameter collection
            param = db.ParameterCollection
            ' The result set must include a UDID column, because the device is found by that name.
            param.Add("@UDID", Data.SqlDbType.NVarChar).Value = dgvRooms.RowSelected.Cells("UDID").Value

            ' Execute stored procedure and retrieve data
            db.Execute("DRS_DeregisterDevice", param)

            ' Dispose database object
            db.Dispose()
            db = Nothing
            param = Nothing

            MessageBox.Show("Device successfully deregistered.", "Deregister Device", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Refresh list
            FillList()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            If db IsNot Nothing Then db.Dispose()
        End Try

    End Sub

#End Region

End Class
