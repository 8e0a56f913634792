' Provides a dialog for editing a Status record, including its description, status type,
' reservation and event colours, and several flags. FillForm copies the Status held in
' TELLERAObject into the controls, and GetFieldValues writes the controls back. Colours are stored
' on the Status as ARGB integers and shown as label background colours. The colour buttons either
' open a shared colour dialog or apply a per-type default. The web-edit checkbox forces and locks
' the service-edit and booking-cancel checkboxes through SetWebEditOptions.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmStatusEdit
    Inherits Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Hands the Status to the base EditForm, which keeps it as TELLERAObject for the Fill and Get
    ''' overrides below.
    ''' </summary>
    Public Sub New(ByVal objStatus As Status)
        MyBase.New(objStatus)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region


#Region " Variables "

    ''' <summary>
    ''' Default colours used by the two reset buttons; only the booked-space type has separate
    ''' reservation and event defaults, while Cancel, InfoOnly and Wait use one colour for both.
    ''' </summary>
    Private DefaultBookedSpaceReservationColor As System.Drawing.Color = System.Drawing.Color.Lime
    Private DefaultBookedSpaceEventColor As System.Drawing.Color = System.Drawing.Color.Aqua
    Private DefaultCancelColor As System.Drawing.Color = System.Drawing.Color.Silver
    Private DefaultInfoOnlyColor As System.Drawing.Color = System.Drawing.Color.Purple
    Private DefaultWaitColor As System.Drawing.Color = System.Drawing.Color.Teal

#End Region


#Region " Event Handlers "

    ''' <summary>
    ''' Double-clicking the swatch label does the same as the button; cancelling the dialog keeps
    ''' the current colour.
    ''' </summary>
    Private Sub btnReservationColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReservationColor.Click, lblReserationColor.DoubleClick
        Try
            If clrStatus.ShowDialog(Me) = DialogResult.OK Then
                lblReserationColor.BackColor = clrStatus.Color
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnEventColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEventColor.Click, lblEventColor.DoubleClick
        Try
            If clrStatus.ShowDialog(Me) = DialogResult.OK Then
                lblEventColor.BackColor = clrStatus.Color
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnDefaultEventColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultEventColor.Click
        Try
            ' Defaults apply only when CheckValueSelected differs from EMSIDNothing; a status type
            ' outside the four cases leaves the colour unchanged.
            If Not cboStatusType.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Select Case CType(cboStatusType.SelectedValue, StatusType)
                    Case StatusType.BookedSpaceReservation
                        lblEventColor.BackColor = DefaultBookedSpaceEventColor
                    Case StatusType.Cancel
                        lblEventColor.BackColor = DefaultCancelColor
                    Case StatusType.InfoOnly
                        lblEventColor.BackColor = DefaultInfoOnlyColor
                    Case StatusType.Wait
                        lblEventColor.BackColor = DefaultWaitColor
                End Select
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnDefaultReservationColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultReservationColor.Click
        Try
            If Not cboStatusType.CheckValueSelected = Common.Constants.EMSIDNothing Then
                ' For BookedSpaceReservation, this picks Lime, whereas the event button picks Aqua
                ' for the same type.
                Select Case CType(cboStatusType.SelectedValue, StatusType)
                    Case StatusType.BookedSpaceReservation
                        lblReserationColor.BackColor = DefaultBookedSpaceReservationColor
                    Case StatusType.Cancel
                        lblReserationColor.BackColor = DefaultCancelColor
                    Case StatusType.InfoOnly
                        lblReserationColor.BackColor = DefaultInfoOnlyColor
                    Case StatusType.Wait
                        lblReserationColor.BackColor = DefaultWaitColor
                End Select
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkAllowWebEdit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllowWebEdit.CheckedChanged
        SetWebEditOptions()
    End Sub

#End Region


#Region " Methods Protected "

    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The base fill runs first, so the assignments below override anything it sets on
            ' shared controls.
            MyBase.FillForm()

            Me.txtDescription.Text = CType(Me.TELLERAObject, Status).Description
            Me.chkReconfirmDate.Checked = CType(Me.TELLERAObject, Status).ReconfirmDate
            Me.cboStatusType.SelectedValue = CType(Me.TELLERAObject, Status).StatusTypeID
            ' The type cannot be changed once bookings use this status.
            Me.cboStatusType.Enabled = Not CType(Me.TELLERAObject, Status).BookingsExist
            ' The stored integer is read as ARGB, which matches the ToArgb call in GetFieldValues.
            Me.lblReserationColor.BackColor = Color.FromArgb(CType(Me.TELLERAObject, Status).ReservationColor)
            Me.lblEventColor.BackColor = Color.FromArgb(CType(Me.TELLERAObject, Status).EventColor)
            Me.chkDisplayOnWeb.Checked = CType(Me.TELLERAObject, Status).DisplayOnWeb
            Me.chkAllowWebEdit.Checked = CType(Me.TELLERAObject, Status).AllowWebEdit
            Me.chkCommitInventory.Checked = CType(Me.TELLERAObject, Status).CommitInventory
            Me.chkAllowServiceEdit.Checked = CType(Me.TELLERAObject, Status).AllowServiceEdit
            Me.chkAllowBookingCancel.Checked = CType(Me.TELLERAObject, Status).AllowBookingCancel

            ' Re-applies the web-edit rule after the stored values are loaded, so a record saved
            ' with AllowWebEdit True but a dependent flag False still shows both dependents forced
            ' on and locked.
            SetWebEditOptions()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub SetWebEditOptions()
        Try
            If Me.chkAllowWebEdit.Checked Then
                Me.chkAllowServiceEdit.Checked = True
                Me.chkAllowServiceEdit.Enabled = False

                Me.chkAllowBookingCancel.Checked = True
                Me.chkAllowBookingCancel.Enabled = False
            Else
                Me.chkAllowServiceEdit.Enabled = True
                Me.chkAllowBookingCancel.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        Me.cboStatusType.DataSource = Common.LocalList.StatusTypes
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(Me.TELLERAObject, Status).Description = Me.txtDescription.Text
        ' Saves the same value that gates the default-colour buttons, converted to an integer ID.
        CType(Me.TELLERAObject, Status).StatusTypeID = CInt(Me.cboStatusType.CheckValueSelected)
        ' For example, Color.Lime gives ARGB FF00FF00, which is stored as the signed value
        ' -16711936 because full alpha sets the top bit.
        CType(Me.TELLERAObject, Status).ReservationColor = Me.lblReserationColor.BackColor.ToArgb()
        CType(Me.TELLERAObject, Status).EventColor = Me.lblEventColor.BackColor.ToArgb()
        CType(Me.TELLERAObject, Status).ReconfirmDate = Me.chkReconfirmDate.Checked
        CType(Me.TELLERAObject, Status).DisplayOnWeb = Me.chkDisplayOnWeb.Checked
        ' Since the dependents are locked on while this is checked, a saved AllowWebEdit of True
        ' always comes with AllowServiceEdit and AllowBookingCancel True.
        CType(Me.TELLERAObject, Status).AllowWebEdit = Me.chkAllowWebEdit.Checked
        CType(Me.TELLERAObject, Status).AllowServiceEdit = Me.chkAllowServiceEdit.Checked
        CType(Me.TELLERAObject, Status).AllowBookingCancel = Me.chkAllowBookingCancel.Checked
        CType(Me.TELLERAObject, Status).CommitInventory = Me.chkCommitInventory.Checked

    End Sub

#End Region

End Class
