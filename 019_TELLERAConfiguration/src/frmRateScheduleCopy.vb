Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports TELLERA.Common

''' <summary>
''' Modal dialog that copies one rate schedule under a new description.
''' </summary>
Public Class frmRateScheduleCopy
    Inherits Common.BaseObjects.GenericForm

#Region "Private Member Variables"

    Private intRateScheduleID As Integer

#End Region

#Region "Public Methods"

    Sub New(ByVal intRateSchedule As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intRateScheduleID = intRateSchedule
    End Sub

#End Region

#Region "Private Methods"

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        CopyRateSchedule()
    End Sub

    Private Sub CopyRateSchedule()
        Try
            ' Moving focus off the text box runs its Leave and Validating handlers before Text is
            ' checked.
            btnOK.Focus()

            'Verify required fields
            If txtDescription.Text = String.Empty Then
                txtDescription.Focus()
                Throw New Exception("Description is required.", TELLERAException)
            End If

            ' Up to 30 characters is accepted; 31 or more is rejected.
            If txtDescription.Text.Length > 30 Then
                txtDescription.Focus()
                Throw New Exception("Description must be 30 characters long or less.", TELLERAException)
            End If

            'Check to see if rate schedule description already exists. If so, then tell the user they can't use it.
            CheckForDuplicates("tblRateSchedule", "Description", txtDescription.Text, "ID", CStr(-9999))

            'Save the new Rate Schedule.
            Dim dac = New DataAccessComponent
            Dim prms As SqlParameterCollection = dac.ParameterCollection()
            prms.Add("@RateScheduleID", SqlDbType.Int).Value = intRateScheduleID
            prms.Add("@NewDescription", SqlDbType.NVarChar).Value = txtDescription.Text
            prms.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            ' Runs only after every check above passes; any failure leaves the dialog open with
            ' DialogResult unset.
            dac.Execute("tellera_CFG_RateSchedule_Copy", prms)

            'Tell the user the rate schedule was copied successfully.
            MessageBox.Show("Rate Schedule copied successfully.", "Copy Rate Schedule", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' OK tells the browse form to refill its list.
            DialogResult = DialogResult.OK

            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region
End Class
