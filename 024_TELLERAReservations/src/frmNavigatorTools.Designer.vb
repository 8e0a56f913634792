Partial Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Public Sub New()
        ersSODIDs = New List(Of Integer)()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents pnlMenu As System.Windows.Forms.Panel
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCopyReservation As TELLERA.Common.Controls.Label
    Friend WithEvents lblCopyBookingDetails As TELLERA.Common.Controls.Label
    Friend WithEvents lblAddBookingDetails As TELLERA.Common.Controls.Label
    Friend WithEvents lblDeleteBookingDetails As TELLERA.Common.Controls.Label
    Friend WithEvents lblAddItem As TELLERA.Common.Controls.Label
    Friend WithEvents lblDeleteItem As TELLERA.Common.Controls.Label
    Friend WithEvents pnlCopyReservation As System.Windows.Forms.Panel
    Friend WithEvents calCopyReservationDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCopyReservationNewStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCopyReservationNewStatusReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents calCopyReservationNewStatusReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblCopyReservationConflictStatusReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents calCopyReservationConflictStatusReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblCopyReservationConflictStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboCopyReservationConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents chkChangeBookingEventName As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkChangeBookingEventType As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkChangeBookingSetupType As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkChangeBookingSetupCount As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkChangeBookingAttendance As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboChangeBookingStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtChangeBookingEventName As System.Windows.Forms.TextBox
    Friend WithEvents cboChangeBookingEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboChangeBookingSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkChangeBookingUpdateReservationStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblChangeBookingReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents calChangeBookingReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents pnlMoveBookings As System.Windows.Forms.Panel
    Friend WithEvents rdoMoveBookingsNewReservation As TELLERA.Common.Controls.RadioButton
End Class
