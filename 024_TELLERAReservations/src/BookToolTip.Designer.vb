<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BookToolTip
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlBase = New System.Windows.Forms.Panel()
        Me.pnlValue = New System.Windows.Forms.Panel()
        Me.lblOutlookAppointmentValue = New TELLERA.Common.Controls.Label()
        Me.lblAltContactEmailAddressValue = New TELLERA.Common.Controls.Label()
        Me.lblAltContactFaxValue = New TELLERA.Common.Controls.Label()
        Me.lblAltContactPhoneValue = New TELLERA.Common.Controls.Label()
        Me.lblAltContactNameValue = New TELLERA.Common.Controls.Label()
        Me.lblBuildingValue = New TELLERA.Common.Controls.Label()
        Me.lblContactEmailAddressValue = New TELLERA.Common.Controls.Label()
        Me.lblContactFaxValue = New TELLERA.Common.Controls.Label()
        Me.lblTotalBookingsValue = New TELLERA.Common.Controls.Label()
        Me.lblLastBookingValue = New TELLERA.Common.Controls.Label()
        Me.lblFirstBookingValue = New TELLERA.Common.Controls.Label()
        Me.lblSalespersonValue = New TELLERA.Common.Controls.Label()
        Me.lblEventCoordinatorValue = New TELLERA.Common.Controls.Label()
        Me.lblEventTypeValue = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrdersExistValue = New TELLERA.Common.Controls.Label()
        Me.lblBillingReferenceValue = New TELLERA.Common.Controls.Label()
        Me.lblContactPhoneValue = New TELLERA.Common.Controls.Label()
        Me.lblContactNameValue = New TELLERA.Common.Controls.Label()
        Me.lblLocalEventTimeValue = New TELLERA.Common.Controls.Label()
        Me.lblLocalReservedValue = New TELLERA.Common.Controls.Label()
        Me.lblBookingIDValue = New TELLERA.Common.Controls.Label()
        Me.lblReservationIDValue = New TELLERA.Common.Controls.Label()
        Me.lblStatusValue = New TELLERA.Common.Controls.Label()
        Me.lblSetupTypeValue = New TELLERA.Common.Controls.Label()
        Me.lblEventTimeValue = New TELLERA.Common.Controls.Label()
        Me.lblReservedValue = New TELLERA.Common.Controls.Label()
        Me.lblEventNameValue = New TELLERA.Common.Controls.Label()
        Me.lblGroupValue = New TELLERA.Common.Controls.Label()
        Me.lblRoomValue = New TELLERA.Common.Controls.Label()
        Me.lblDateValue = New TELLERA.Common.Controls.Label()
        Me.pnlField = New System.Windows.Forms.Panel()
        Me.lblOutlookAppointment = New TELLERA.Common.Controls.Label()
        Me.lblAltContactEmailAddress = New TELLERA.Common.Controls.Label()
        Me.lblAltContactFax = New TELLERA.Common.Controls.Label()
        Me.lblAltContactPhone = New TELLERA.Common.Controls.Label()
        Me.lblAltContactName = New TELLERA.Common.Controls.Label()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.lblContactEmailAddress = New TELLERA.Common.Controls.Label()
        Me.lblContactFax = New TELLERA.Common.Controls.Label()
        Me.lblTotalBookings = New TELLERA.Common.Controls.Label()
        Me.lblLastBooking = New TELLERA.Common.Controls.Label()
        Me.lblFirstBooking = New TELLERA.Common.Controls.Label()
        Me.lblSalesperson = New TELLERA.Common.Controls.Label()
        Me.lblEventCoordinator = New TELLERA.Common.Controls.Label()
        Me.lblEventType = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrdersExist = New TELLERA.Common.Controls.Label()
        Me.lblBillingReference = New TELLERA.Common.Controls.Label()
        Me.lblContactPhone = New TELLERA.Common.Controls.Label()
        Me.lblContactName = New TELLERA.Common.Controls.Label()
        Me.lblLocalEventTime = New TELLERA.Common.Controls.Label()
        Me.lblLocalReserved = New TELLERA.Common.Controls.Label()
        Me.lblBookingID = New TELLERA.Common.Controls.Label()
        Me.lblReservationID = New TELLERA.Common.Controls.Label()
        Me.lblStatus = New TELLERA.Common.Controls.Label()
        Me.lblSetupType = New TELLERA.Common.Controls.Label()
        Me.lblEventTime = New TELLERA.Common.Controls.Label()
        Me.lblReserved = New TELLERA.Common.Controls.Label()
        Me.lblEventName = New TELLERA.Common.Controls.Label()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.lblDate = New TELLERA.Common.Controls.Label()
        Me.tmrServices = New System.Windows.Forms.Timer(Me.components)
        Me.lblCheckedIn = New TELLERA.Common.Controls.Label()
        Me.lblCheckedInValue = New TELLERA.Common.Controls.Label()
        Me.pnlBase.SuspendLayout()
        Me.pnlValue.SuspendLayout()
        Me.pnlField.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBase
        '
        Me.pnlBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBase.Controls.Add(Me.pnlValue)
        Me.pnlBase.Controls.Add(Me.pnlField)
        Me.pnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(272, 499)
        Me.pnlBase.TabIndex = 11
        '
        'pnlValue
        '
        Me.pnlValue.BackColor = System.Drawing.SystemColors.Info
        Me.pnlValue.Controls.Add(Me.lblCheckedInValue)
        Me.pnlValue.Controls.Add(Me.lblOutlookAppointmentValue)
        Me.pnlValue.Controls.Add(Me.lblAltContactEmailAddressValue)
        Me.pnlValue.Controls.Add(Me.lblAltContactFaxValue)
        Me.pnlValue.Controls.Add(Me.lblAltContactPhoneValue)
        Me.pnlValue.Controls.Add(Me.lblAltContactNameValue)
        Me.pnlValue.Controls.Add(Me.lblBuildingValue)
        Me.pnlValue.Controls.Add(Me.lblContactEmailAddressValue)
        Me.pnlValue.Controls.Add(Me.lblContactFaxValue)
        Me.pnlValue.Controls.Add(Me.lblTotalBookingsValue)
        Me.pnlValue.Controls.Add(Me.lblLastBookingValue)
        Me.pnlValue.Controls.Add(Me.lblFirstBookingValue)
        Me.pnlValue.Controls.Add(Me.lblSalespersonValue)
        Me.pnlValue.Controls.Add(Me.lblEventCoordinatorValue)
        Me.pnlValue.Controls.Add(Me.lblEventTypeValue)
        Me.pnlValue.Controls.Add(Me.lblServiceOrdersExistValue)
        Me.pnlValue.Controls.Add(Me.lblBillingReferenceValue)
        Me.pnlValue.Controls.Add(Me.lblContactPhoneValue)
        Me.pnlValue.Controls.Add(Me.lblContactNameValue)
        Me.pnlValue.Controls.Add(Me.lblLocalEventTimeValue)
        Me.pnlValue.Controls.Add(Me.lblLocalReservedValue)
        Me.pnlValue.Controls.Add(Me.lblBookingIDValue)
        Me.pnlValue.Controls.Add(Me.lblReservationIDValue)
        Me.pnlValue.Controls.Add(Me.lblStatusValue)
        Me.pnlValue.Controls.Add(Me.lblSetupTypeValue)
        Me.pnlValue.Controls.Add(Me.lblEventTimeValue)
        Me.pnlValue.Controls.Add(Me.lblReservedValue)
        Me.pnlValue.Controls.Add(Me.lblEventNameValue)
        Me.pnlValue.Controls.Add(Me.lblGroupValue)
        Me.pnlValue.Controls.Add(Me.lblRoomValue)
        Me.pnlValue.Controls.Add(Me.lblDateValue)
        Me.pnlValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlValue.Location = New System.Drawing.Point(119, 0)
        Me.pnlValue.Name = "pnlValue"
        Me.pnlValue.Size = New System.Drawing.Size(151, 497)
        Me.pnlValue.TabIndex = 6
        '
        'lblOutlookAppointmentValue
        '
        Me.lblOutlookAppointmentValue.AutoEllipsis = True
        Me.lblOutlookAppointmentValue.AutoSize = True
        Me.lblOutlookAppointmentValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblOutlookAppointmentValue.HighlightBorder = False
        Me.lblOutlookAppointmentValue.Location = New System.Drawing.Point(0, 384)
        Me.lblOutlookAppointmentValue.Name = "lblOutlookAppointmentValue"
        Me.lblOutlookAppointmentValue.Size = New System.Drawing.Size(65, 13)
        Me.lblOutlookAppointmentValue.TabIndex = 32
        Me.lblOutlookAppointmentValue.Text = "Salesperson"
        Me.lblOutlookAppointmentValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactEmailAddressValue
        '
        Me.lblAltContactEmailAddressValue.AutoEllipsis = True
        Me.lblAltContactEmailAddressValue.AutoSize = True
        Me.lblAltContactEmailAddressValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactEmailAddressValue.HighlightBorder = False
        Me.lblAltContactEmailAddressValue.Location = New System.Drawing.Point(0, 192)
        Me.lblAltContactEmailAddressValue.Name = "lblAltContactEmailAddressValue"
        Me.lblAltContactEmailAddressValue.Size = New System.Drawing.Size(128, 13)
        Me.lblAltContactEmailAddressValue.TabIndex = 31
        Me.lblAltContactEmailAddressValue.Text = "Alt Contact Email Address"
        Me.lblAltContactEmailAddressValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactFaxValue
        '
        Me.lblAltContactFaxValue.AutoEllipsis = True
        Me.lblAltContactFaxValue.AutoSize = True
        Me.lblAltContactFaxValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactFaxValue.HighlightBorder = False
        Me.lblAltContactFaxValue.Location = New System.Drawing.Point(0, 176)
        Me.lblAltContactFaxValue.Name = "lblAltContactFaxValue"
        Me.lblAltContactFaxValue.Size = New System.Drawing.Size(79, 13)
        Me.lblAltContactFaxValue.TabIndex = 30
        Me.lblAltContactFaxValue.Text = "Alt Contact Fax"
        Me.lblAltContactFaxValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactPhoneValue
        '
        Me.lblAltContactPhoneValue.AutoEllipsis = True
        Me.lblAltContactPhoneValue.AutoSize = True
        Me.lblAltContactPhoneValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactPhoneValue.HighlightBorder = False
        Me.lblAltContactPhoneValue.Location = New System.Drawing.Point(0, 160)
        Me.lblAltContactPhoneValue.Name = "lblAltContactPhoneValue"
        Me.lblAltContactPhoneValue.Size = New System.Drawing.Size(93, 13)
        Me.lblAltContactPhoneValue.TabIndex = 29
        Me.lblAltContactPhoneValue.Text = "Alt Contact Phone"
        Me.lblAltContactPhoneValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactNameValue
        '
        Me.lblAltContactNameValue.AutoEllipsis = True
        Me.lblAltContactNameValue.AutoSize = True
        Me.lblAltContactNameValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactNameValue.HighlightBorder = False
        Me.lblAltContactNameValue.Location = New System.Drawing.Point(0, 144)
        Me.lblAltContactNameValue.Name = "lblAltContactNameValue"
        Me.lblAltContactNameValue.Size = New System.Drawing.Size(90, 13)
        Me.lblAltContactNameValue.TabIndex = 28
        Me.lblAltContactNameValue.Text = "Alt Contact Name"
        Me.lblAltContactNameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuildingValue
        '
        Me.lblBuildingValue.AutoEllipsis = True
        Me.lblBuildingValue.AutoSize = True
        Me.lblBuildingValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblBuildingValue.HighlightBorder = False
        Me.lblBuildingValue.Location = New System.Drawing.Point(0, 16)
        Me.lblBuildingValue.Name = "lblBuildingValue"
        Me.lblBuildingValue.Size = New System.Drawing.Size(44, 13)
        Me.lblBuildingValue.TabIndex = 27
        Me.lblBuildingValue.Text = "Building"
        Me.lblBuildingValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactEmailAddressValue
        '
        Me.lblContactEmailAddressValue.AutoEllipsis = True
        Me.lblContactEmailAddressValue.AutoSize = True
        Me.lblContactEmailAddressValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactEmailAddressValue.HighlightBorder = False
        Me.lblContactEmailAddressValue.Location = New System.Drawing.Point(0, 128)
        Me.lblContactEmailAddressValue.Name = "lblContactEmailAddressValue"
        Me.lblContactEmailAddressValue.Size = New System.Drawing.Size(113, 13)
        Me.lblContactEmailAddressValue.TabIndex = 26
        Me.lblContactEmailAddressValue.Text = "Contact Email Address"
        Me.lblContactEmailAddressValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactFaxValue
        '
        Me.lblContactFaxValue.AutoEllipsis = True
        Me.lblContactFaxValue.AutoSize = True
        Me.lblContactFaxValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactFaxValue.HighlightBorder = False
        Me.lblContactFaxValue.Location = New System.Drawing.Point(0, 112)
        Me.lblContactFaxValue.Name = "lblContactFaxValue"
        Me.lblContactFaxValue.Size = New System.Drawing.Size(64, 13)
        Me.lblContactFaxValue.TabIndex = 25
        Me.lblContactFaxValue.Text = "Contact Fax"
        Me.lblContactFaxValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalBookingsValue
        '
        Me.lblTotalBookingsValue.AutoEllipsis = True
        Me.lblTotalBookingsValue.AutoSize = True
        Me.lblTotalBookingsValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalBookingsValue.HighlightBorder = False
        Me.lblTotalBookingsValue.Location = New System.Drawing.Point(0, 432)
        Me.lblTotalBookingsValue.Name = "lblTotalBookingsValue"
        Me.lblTotalBookingsValue.Size = New System.Drawing.Size(98, 13)
        Me.lblTotalBookingsValue.TabIndex = 24
        Me.lblTotalBookingsValue.Text = "Total No. Bookings"
        Me.lblTotalBookingsValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLastBookingValue
        '
        Me.lblLastBookingValue.AutoEllipsis = True
        Me.lblLastBookingValue.AutoSize = True
        Me.lblLastBookingValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastBookingValue.HighlightBorder = False
        Me.lblLastBookingValue.Location = New System.Drawing.Point(0, 416)
        Me.lblLastBookingValue.Name = "lblLastBookingValue"
        Me.lblLastBookingValue.Size = New System.Drawing.Size(69, 13)
        Me.lblLastBookingValue.TabIndex = 23
        Me.lblLastBookingValue.Text = "Last Booking"
        Me.lblLastBookingValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFirstBookingValue
        '
        Me.lblFirstBookingValue.AutoEllipsis = True
        Me.lblFirstBookingValue.AutoSize = True
        Me.lblFirstBookingValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblFirstBookingValue.HighlightBorder = False
        Me.lblFirstBookingValue.Location = New System.Drawing.Point(0, 400)
        Me.lblFirstBookingValue.Name = "lblFirstBookingValue"
        Me.lblFirstBookingValue.Size = New System.Drawing.Size(68, 13)
        Me.lblFirstBookingValue.TabIndex = 22
        Me.lblFirstBookingValue.Text = "First Booking"
        Me.lblFirstBookingValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalespersonValue
        '
        Me.lblSalespersonValue.AutoEllipsis = True
        Me.lblSalespersonValue.AutoSize = True
        Me.lblSalespersonValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblSalespersonValue.HighlightBorder = False
        Me.lblSalespersonValue.Location = New System.Drawing.Point(0, 368)
        Me.lblSalespersonValue.Name = "lblSalespersonValue"
        Me.lblSalespersonValue.Size = New System.Drawing.Size(65, 13)
        Me.lblSalespersonValue.TabIndex = 21
        Me.lblSalespersonValue.Text = "Salesperson"
        Me.lblSalespersonValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventCoordinatorValue
        '
        Me.lblEventCoordinatorValue.AutoEllipsis = True
        Me.lblEventCoordinatorValue.AutoSize = True
        Me.lblEventCoordinatorValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventCoordinatorValue.HighlightBorder = False
        Me.lblEventCoordinatorValue.Location = New System.Drawing.Point(0, 352)
        Me.lblEventCoordinatorValue.Name = "lblEventCoordinatorValue"
        Me.lblEventCoordinatorValue.Size = New System.Drawing.Size(92, 13)
        Me.lblEventCoordinatorValue.TabIndex = 20
        Me.lblEventCoordinatorValue.Text = "Event Coordinator"
        Me.lblEventCoordinatorValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventTypeValue
        '
        Me.lblEventTypeValue.AutoEllipsis = True
        Me.lblEventTypeValue.AutoSize = True
        Me.lblEventTypeValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventTypeValue.HighlightBorder = False
        Me.lblEventTypeValue.Location = New System.Drawing.Point(0, 336)
        Me.lblEventTypeValue.Name = "lblEventTypeValue"
        Me.lblEventTypeValue.Size = New System.Drawing.Size(62, 13)
        Me.lblEventTypeValue.TabIndex = 19
        Me.lblEventTypeValue.Text = "Event Type"
        Me.lblEventTypeValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrdersExistValue
        '
        Me.lblServiceOrdersExistValue.AutoEllipsis = True
        Me.lblServiceOrdersExistValue.AutoSize = True
        Me.lblServiceOrdersExistValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblServiceOrdersExistValue.HighlightBorder = False
        Me.lblServiceOrdersExistValue.Location = New System.Drawing.Point(0, 320)
        Me.lblServiceOrdersExistValue.Name = "lblServiceOrdersExistValue"
        Me.lblServiceOrdersExistValue.Size = New System.Drawing.Size(47, 13)
        Me.lblServiceOrdersExistValue.TabIndex = 18
        Me.lblServiceOrdersExistValue.Text = "Yes/No:"
        Me.lblServiceOrdersExistValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBillingReferenceValue
        '
        Me.lblBillingReferenceValue.AutoEllipsis = True
        Me.lblBillingReferenceValue.AutoSize = True
        Me.lblBillingReferenceValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblBillingReferenceValue.HighlightBorder = False
        Me.lblBillingReferenceValue.Location = New System.Drawing.Point(0, 304)
        Me.lblBillingReferenceValue.Name = "lblBillingReferenceValue"
        Me.lblBillingReferenceValue.Size = New System.Drawing.Size(87, 13)
        Me.lblBillingReferenceValue.TabIndex = 14
        Me.lblBillingReferenceValue.Text = "Billing Reference"
        Me.lblBillingReferenceValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactPhoneValue
        '
        Me.lblContactPhoneValue.AutoEllipsis = True
        Me.lblContactPhoneValue.AutoSize = True
        Me.lblContactPhoneValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactPhoneValue.HighlightBorder = False
        Me.lblContactPhoneValue.Location = New System.Drawing.Point(0, 96)
        Me.lblContactPhoneValue.Name = "lblContactPhoneValue"
        Me.lblContactPhoneValue.Size = New System.Drawing.Size(78, 13)
        Me.lblContactPhoneValue.TabIndex = 13
        Me.lblContactPhoneValue.Text = "Contact Phone"
        Me.lblContactPhoneValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactNameValue
        '
        Me.lblContactNameValue.AutoEllipsis = True
        Me.lblContactNameValue.AutoSize = True
        Me.lblContactNameValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactNameValue.HighlightBorder = False
        Me.lblContactNameValue.Location = New System.Drawing.Point(0, 80)
        Me.lblContactNameValue.Name = "lblContactNameValue"
        Me.lblContactNameValue.Size = New System.Drawing.Size(75, 13)
        Me.lblContactNameValue.TabIndex = 12
        Me.lblContactNameValue.Text = "Contact Name"
        Me.lblContactNameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocalEventTimeValue
        '
        Me.lblLocalEventTimeValue.AutoEllipsis = True
        Me.lblLocalEventTimeValue.AutoSize = True
        Me.lblLocalEventTimeValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblLocalEventTimeValue.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLocalEventTimeValue.HighlightBorder = False
        Me.lblLocalEventTimeValue.Location = New System.Drawing.Point(0, 480)
        Me.lblLocalEventTimeValue.Name = "lblLocalEventTimeValue"
        Me.lblLocalEventTimeValue.Size = New System.Drawing.Size(61, 13)
        Me.lblLocalEventTimeValue.TabIndex = 11
        Me.lblLocalEventTimeValue.Text = "Event Time"
        Me.lblLocalEventTimeValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocalReservedValue
        '
        Me.lblLocalReservedValue.AutoEllipsis = True
        Me.lblLocalReservedValue.AutoSize = True
        Me.lblLocalReservedValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblLocalReservedValue.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLocalReservedValue.HighlightBorder = False
        Me.lblLocalReservedValue.Location = New System.Drawing.Point(0, 464)
        Me.lblLocalReservedValue.Name = "lblLocalReservedValue"
        Me.lblLocalReservedValue.Size = New System.Drawing.Size(53, 13)
        Me.lblLocalReservedValue.TabIndex = 10
        Me.lblLocalReservedValue.Text = "Reserved"
        Me.lblLocalReservedValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingIDValue
        '
        Me.lblBookingIDValue.AutoEllipsis = True
        Me.lblBookingIDValue.AutoSize = True
        Me.lblBookingIDValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblBookingIDValue.HighlightBorder = False
        Me.lblBookingIDValue.Location = New System.Drawing.Point(0, 288)
        Me.lblBookingIDValue.Name = "lblBookingIDValue"
        Me.lblBookingIDValue.Size = New System.Drawing.Size(57, 13)
        Me.lblBookingIDValue.TabIndex = 9
        Me.lblBookingIDValue.Text = "BookingID"
        Me.lblBookingIDValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservationIDValue
        '
        Me.lblReservationIDValue.AutoEllipsis = True
        Me.lblReservationIDValue.AutoSize = True
        Me.lblReservationIDValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblReservationIDValue.HighlightBorder = False
        Me.lblReservationIDValue.Location = New System.Drawing.Point(0, 272)
        Me.lblReservationIDValue.Name = "lblReservationIDValue"
        Me.lblReservationIDValue.Size = New System.Drawing.Size(75, 13)
        Me.lblReservationIDValue.TabIndex = 8
        Me.lblReservationIDValue.Text = "ReservationID"
        Me.lblReservationIDValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatusValue
        '
        Me.lblStatusValue.AutoEllipsis = True
        Me.lblStatusValue.AutoSize = True
        Me.lblStatusValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblStatusValue.HighlightBorder = False
        Me.lblStatusValue.Location = New System.Drawing.Point(0, 256)
        Me.lblStatusValue.Name = "lblStatusValue"
        Me.lblStatusValue.Size = New System.Drawing.Size(37, 13)
        Me.lblStatusValue.TabIndex = 7
        Me.lblStatusValue.Text = "Status"
        Me.lblStatusValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSetupTypeValue
        '
        Me.lblSetupTypeValue.AutoEllipsis = True
        Me.lblSetupTypeValue.AutoSize = True
        Me.lblSetupTypeValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblSetupTypeValue.HighlightBorder = False
        Me.lblSetupTypeValue.Location = New System.Drawing.Point(0, 240)
        Me.lblSetupTypeValue.Name = "lblSetupTypeValue"
        Me.lblSetupTypeValue.Size = New System.Drawing.Size(62, 13)
        Me.lblSetupTypeValue.TabIndex = 6
        Me.lblSetupTypeValue.Text = "Setup Type"
        Me.lblSetupTypeValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventTimeValue
        '
        Me.lblEventTimeValue.AutoEllipsis = True
        Me.lblEventTimeValue.AutoSize = True
        Me.lblEventTimeValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventTimeValue.HighlightBorder = False
        Me.lblEventTimeValue.Location = New System.Drawing.Point(0, 224)
        Me.lblEventTimeValue.Name = "lblEventTimeValue"
        Me.lblEventTimeValue.Size = New System.Drawing.Size(61, 13)
        Me.lblEventTimeValue.TabIndex = 5
        Me.lblEventTimeValue.Text = "Event Time"
        Me.lblEventTimeValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservedValue
        '
        Me.lblReservedValue.AutoEllipsis = True
        Me.lblReservedValue.AutoSize = True
        Me.lblReservedValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblReservedValue.HighlightBorder = False
        Me.lblReservedValue.Location = New System.Drawing.Point(0, 208)
        Me.lblReservedValue.Name = "lblReservedValue"
        Me.lblReservedValue.Size = New System.Drawing.Size(53, 13)
        Me.lblReservedValue.TabIndex = 4
        Me.lblReservedValue.Text = "Reserved"
        Me.lblReservedValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventNameValue
        '
        Me.lblEventNameValue.AutoEllipsis = True
        Me.lblEventNameValue.AutoSize = True
        Me.lblEventNameValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventNameValue.HighlightBorder = False
        Me.lblEventNameValue.Location = New System.Drawing.Point(0, 64)
        Me.lblEventNameValue.Name = "lblEventNameValue"
        Me.lblEventNameValue.Size = New System.Drawing.Size(66, 13)
        Me.lblEventNameValue.TabIndex = 3
        Me.lblEventNameValue.Text = "Event Name"
        Me.lblEventNameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupValue
        '
        Me.lblGroupValue.AutoEllipsis = True
        Me.lblGroupValue.AutoSize = True
        Me.lblGroupValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblGroupValue.HighlightBorder = False
        Me.lblGroupValue.Location = New System.Drawing.Point(0, 48)
        Me.lblGroupValue.Name = "lblGroupValue"
        Me.lblGroupValue.Size = New System.Drawing.Size(36, 13)
        Me.lblGroupValue.TabIndex = 2
        Me.lblGroupValue.Text = "Group"
        Me.lblGroupValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomValue
        '
        Me.lblRoomValue.AutoEllipsis = True
        Me.lblRoomValue.AutoSize = True
        Me.lblRoomValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblRoomValue.HighlightBorder = False
        Me.lblRoomValue.Location = New System.Drawing.Point(0, 32)
        Me.lblRoomValue.Name = "lblRoomValue"
        Me.lblRoomValue.Size = New System.Drawing.Size(35, 13)
        Me.lblRoomValue.TabIndex = 1
        Me.lblRoomValue.Text = "Room"
        Me.lblRoomValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateValue
        '
        Me.lblDateValue.AutoEllipsis = True
        Me.lblDateValue.AutoSize = True
        Me.lblDateValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblDateValue.HighlightBorder = False
        Me.lblDateValue.Location = New System.Drawing.Point(0, 0)
        Me.lblDateValue.Name = "lblDateValue"
        Me.lblDateValue.Size = New System.Drawing.Size(30, 13)
        Me.lblDateValue.TabIndex = 0
        Me.lblDateValue.Text = "Date"
        Me.lblDateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlField
        '
        Me.pnlField.BackColor = System.Drawing.SystemColors.Info
        Me.pnlField.Controls.Add(Me.lblCheckedIn)
        Me.pnlField.Controls.Add(Me.lblOutlookAppointment)
        Me.pnlField.Controls.Add(Me.lblAltContactEmailAddress)
        Me.pnlField.Controls.Add(Me.lblAltContactFax)
        Me.pnlField.Controls.Add(Me.lblAltContactPhone)
        Me.pnlField.Controls.Add(Me.lblAltContactName)
        Me.pnlField.Controls.Add(Me.lblBuilding)
        Me.pnlField.Controls.Add(Me.lblContactEmailAddress)
        Me.pnlField.Controls.Add(Me.lblContactFax)
        Me.pnlField.Controls.Add(Me.lblTotalBookings)
        Me.pnlField.Controls.Add(Me.lblLastBooking)
        Me.pnlField.Controls.Add(Me.lblFirstBooking)
        Me.pnlField.Controls.Add(Me.lblSalesperson)
        Me.pnlField.Controls.Add(Me.lblEventCoordinator)
        Me.pnlField.Controls.Add(Me.lblEventType)
        Me.pnlField.Controls.Add(Me.lblServiceOrdersExist)
        Me.pnlField.Controls.Add(Me.lblBillingReference)
        Me.pnlField.Controls.Add(Me.lblContactPhone)
        Me.pnlField.Controls.Add(Me.lblContactName)
        Me.pnlField.Controls.Add(Me.lblLocalEventTime)
        Me.pnlField.Controls.Add(Me.lblLocalReserved)
        Me.pnlField.Controls.Add(Me.lblBookingID)
        Me.pnlField.Controls.Add(Me.lblReservationID)
        Me.pnlField.Controls.Add(Me.lblStatus)
        Me.pnlField.Controls.Add(Me.lblSetupType)
        Me.pnlField.Controls.Add(Me.lblEventTime)
        Me.pnlField.Controls.Add(Me.lblReserved)
        Me.pnlField.Controls.Add(Me.lblEventName)
        Me.pnlField.Controls.Add(Me.lblGroup)
        Me.pnlField.Controls.Add(Me.lblRoom)
        Me.pnlField.Controls.Add(Me.lblDate)
        Me.pnlField.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlField.Location = New System.Drawing.Point(0, 0)
        Me.pnlField.Name = "pnlField"
        Me.pnlField.Size = New System.Drawing.Size(119, 497)
        Me.pnlField.TabIndex = 5
        '
        'lblOutlookAppointment
        '
        Me.lblOutlookAppointment.AutoEllipsis = True
        Me.lblOutlookAppointment.AutoSize = True
        Me.lblOutlookAppointment.BackColor = System.Drawing.SystemColors.Info
        Me.lblOutlookAppointment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutlookAppointment.HighlightBorder = False
        Me.lblOutlookAppointment.Location = New System.Drawing.Point(0, 384)
        Me.lblOutlookAppointment.Name = "lblOutlookAppointment"
        Me.lblOutlookAppointment.Size = New System.Drawing.Size(109, 13)
        Me.lblOutlookAppointment.TabIndex = 31
        Me.lblOutlookAppointment.Text = "Outlook Appointment:"
        Me.lblOutlookAppointment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactEmailAddress
        '
        Me.lblAltContactEmailAddress.AutoEllipsis = True
        Me.lblAltContactEmailAddress.AutoSize = True
        Me.lblAltContactEmailAddress.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactEmailAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAltContactEmailAddress.HighlightBorder = False
        Me.lblAltContactEmailAddress.Location = New System.Drawing.Point(0, 192)
        Me.lblAltContactEmailAddress.Name = "lblAltContactEmailAddress"
        Me.lblAltContactEmailAddress.Size = New System.Drawing.Size(131, 13)
        Me.lblAltContactEmailAddress.TabIndex = 30
        Me.lblAltContactEmailAddress.Text = "Alt Contact Email Address:"
        Me.lblAltContactEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactFax
        '
        Me.lblAltContactFax.AutoEllipsis = True
        Me.lblAltContactFax.AutoSize = True
        Me.lblAltContactFax.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAltContactFax.HighlightBorder = False
        Me.lblAltContactFax.Location = New System.Drawing.Point(0, 176)
        Me.lblAltContactFax.Name = "lblAltContactFax"
        Me.lblAltContactFax.Size = New System.Drawing.Size(82, 13)
        Me.lblAltContactFax.TabIndex = 29
        Me.lblAltContactFax.Text = "Alt Contact Fax:"
        Me.lblAltContactFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactPhone
        '
        Me.lblAltContactPhone.AutoEllipsis = True
        Me.lblAltContactPhone.AutoSize = True
        Me.lblAltContactPhone.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAltContactPhone.HighlightBorder = False
        Me.lblAltContactPhone.Location = New System.Drawing.Point(0, 160)
        Me.lblAltContactPhone.Name = "lblAltContactPhone"
        Me.lblAltContactPhone.Size = New System.Drawing.Size(96, 13)
        Me.lblAltContactPhone.TabIndex = 28
        Me.lblAltContactPhone.Text = "Alt Contact Phone:"
        Me.lblAltContactPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltContactName
        '
        Me.lblAltContactName.AutoEllipsis = True
        Me.lblAltContactName.AutoSize = True
        Me.lblAltContactName.BackColor = System.Drawing.SystemColors.Info
        Me.lblAltContactName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAltContactName.HighlightBorder = False
        Me.lblAltContactName.Location = New System.Drawing.Point(0, 144)
        Me.lblAltContactName.Name = "lblAltContactName"
        Me.lblAltContactName.Size = New System.Drawing.Size(93, 13)
        Me.lblAltContactName.TabIndex = 27
        Me.lblAltContactName.Text = "Alt Contact Name:"
        Me.lblAltContactName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.AutoSize = True
        Me.lblBuilding.BackColor = System.Drawing.SystemColors.Info
        Me.lblBuilding.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(0, 16)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(47, 13)
        Me.lblBuilding.TabIndex = 26
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactEmailAddress
        '
        Me.lblContactEmailAddress.AutoEllipsis = True
        Me.lblContactEmailAddress.AutoSize = True
        Me.lblContactEmailAddress.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactEmailAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactEmailAddress.HighlightBorder = False
        Me.lblContactEmailAddress.Location = New System.Drawing.Point(0, 128)
        Me.lblContactEmailAddress.Name = "lblContactEmailAddress"
        Me.lblContactEmailAddress.Size = New System.Drawing.Size(116, 13)
        Me.lblContactEmailAddress.TabIndex = 25
        Me.lblContactEmailAddress.Text = "Contact Email Address:"
        Me.lblContactEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactFax
        '
        Me.lblContactFax.AutoEllipsis = True
        Me.lblContactFax.AutoSize = True
        Me.lblContactFax.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactFax.HighlightBorder = False
        Me.lblContactFax.Location = New System.Drawing.Point(0, 112)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.Size(67, 13)
        Me.lblContactFax.TabIndex = 24
        Me.lblContactFax.Text = "Contact Fax:"
        Me.lblContactFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalBookings
        '
        Me.lblTotalBookings.AutoEllipsis = True
        Me.lblTotalBookings.AutoSize = True
        Me.lblTotalBookings.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalBookings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalBookings.HighlightBorder = False
        Me.lblTotalBookings.Location = New System.Drawing.Point(0, 432)
        Me.lblTotalBookings.Name = "lblTotalBookings"
        Me.lblTotalBookings.Size = New System.Drawing.Size(101, 13)
        Me.lblTotalBookings.TabIndex = 23
        Me.lblTotalBookings.Text = "Total No. Bookings:"
        Me.lblTotalBookings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLastBooking
        '
        Me.lblLastBooking.AutoEllipsis = True
        Me.lblLastBooking.AutoSize = True
        Me.lblLastBooking.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastBooking.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastBooking.HighlightBorder = False
        Me.lblLastBooking.Location = New System.Drawing.Point(0, 416)
        Me.lblLastBooking.Name = "lblLastBooking"
        Me.lblLastBooking.Size = New System.Drawing.Size(72, 13)
        Me.lblLastBooking.TabIndex = 22
        Me.lblLastBooking.Text = "Last Booking:"
        Me.lblLastBooking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFirstBooking
        '
        Me.lblFirstBooking.AutoEllipsis = True
        Me.lblFirstBooking.AutoSize = True
        Me.lblFirstBooking.BackColor = System.Drawing.SystemColors.Info
        Me.lblFirstBooking.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstBooking.HighlightBorder = False
        Me.lblFirstBooking.Location = New System.Drawing.Point(0, 400)
        Me.lblFirstBooking.Name = "lblFirstBooking"
        Me.lblFirstBooking.Size = New System.Drawing.Size(71, 13)
        Me.lblFirstBooking.TabIndex = 21
        Me.lblFirstBooking.Text = "First Booking:"
        Me.lblFirstBooking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalesperson
        '
        Me.lblSalesperson.AutoEllipsis = True
        Me.lblSalesperson.AutoSize = True
        Me.lblSalesperson.BackColor = System.Drawing.SystemColors.Info
        Me.lblSalesperson.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalesperson.HighlightBorder = False
        Me.lblSalesperson.Location = New System.Drawing.Point(0, 368)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(68, 13)
        Me.lblSalesperson.TabIndex = 20
        Me.lblSalesperson.Text = "Salesperson:"
        Me.lblSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.AutoEllipsis = True
        Me.lblEventCoordinator.AutoSize = True
        Me.lblEventCoordinator.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventCoordinator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEventCoordinator.HighlightBorder = False
        Me.lblEventCoordinator.Location = New System.Drawing.Point(0, 352)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.Size(95, 13)
        Me.lblEventCoordinator.TabIndex = 19
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventType
        '
        Me.lblEventType.AutoEllipsis = True
        Me.lblEventType.AutoSize = True
        Me.lblEventType.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEventType.HighlightBorder = False
        Me.lblEventType.Location = New System.Drawing.Point(0, 336)
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Size = New System.Drawing.Size(65, 13)
        Me.lblEventType.TabIndex = 18
        Me.lblEventType.Text = "Event Type:"
        Me.lblEventType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrdersExist
        '
        Me.lblServiceOrdersExist.AutoEllipsis = True
        Me.lblServiceOrdersExist.AutoSize = True
        Me.lblServiceOrdersExist.BackColor = System.Drawing.SystemColors.Info
        Me.lblServiceOrdersExist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblServiceOrdersExist.HighlightBorder = False
        Me.lblServiceOrdersExist.Location = New System.Drawing.Point(0, 320)
        Me.lblServiceOrdersExist.Name = "lblServiceOrdersExist"
        Me.lblServiceOrdersExist.Size = New System.Drawing.Size(105, 13)
        Me.lblServiceOrdersExist.TabIndex = 17
        Me.lblServiceOrdersExist.Text = "Service Orders Exist:"
        Me.lblServiceOrdersExist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBillingReference
        '
        Me.lblBillingReference.AutoEllipsis = True
        Me.lblBillingReference.AutoSize = True
        Me.lblBillingReference.BackColor = System.Drawing.SystemColors.Info
        Me.lblBillingReference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBillingReference.HighlightBorder = False
        Me.lblBillingReference.Location = New System.Drawing.Point(0, 304)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Size = New System.Drawing.Size(90, 13)
        Me.lblBillingReference.TabIndex = 16
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactPhone
        '
        Me.lblContactPhone.AutoEllipsis = True
        Me.lblContactPhone.AutoSize = True
        Me.lblContactPhone.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactPhone.HighlightBorder = False
        Me.lblContactPhone.Location = New System.Drawing.Point(0, 96)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.Size(81, 13)
        Me.lblContactPhone.TabIndex = 15
        Me.lblContactPhone.Text = "Contact Phone:"
        Me.lblContactPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactName
        '
        Me.lblContactName.AutoEllipsis = True
        Me.lblContactName.AutoSize = True
        Me.lblContactName.BackColor = System.Drawing.SystemColors.Info
        Me.lblContactName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactName.HighlightBorder = False
        Me.lblContactName.Location = New System.Drawing.Point(0, 80)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(78, 13)
        Me.lblContactName.TabIndex = 14
        Me.lblContactName.Text = "Contact Name:"
        Me.lblContactName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocalEventTime
        '
        Me.lblLocalEventTime.AutoEllipsis = True
        Me.lblLocalEventTime.AutoSize = True
        Me.lblLocalEventTime.BackColor = System.Drawing.SystemColors.Info
        Me.lblLocalEventTime.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLocalEventTime.HighlightBorder = False
        Me.lblLocalEventTime.Location = New System.Drawing.Point(0, 480)
        Me.lblLocalEventTime.Name = "lblLocalEventTime"
        Me.lblLocalEventTime.Size = New System.Drawing.Size(93, 13)
        Me.lblLocalEventTime.TabIndex = 11
        Me.lblLocalEventTime.Text = "Local Event Time:"
        Me.lblLocalEventTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocalReserved
        '
        Me.lblLocalReserved.AutoEllipsis = True
        Me.lblLocalReserved.AutoSize = True
        Me.lblLocalReserved.BackColor = System.Drawing.SystemColors.Info
        Me.lblLocalReserved.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLocalReserved.HighlightBorder = False
        Me.lblLocalReserved.Location = New System.Drawing.Point(0, 464)
        Me.lblLocalReserved.Name = "lblLocalReserved"
        Me.lblLocalReserved.Size = New System.Drawing.Size(111, 13)
        Me.lblLocalReserved.TabIndex = 10
        Me.lblLocalReserved.Text = "Local Reserved Time:"
        Me.lblLocalReserved.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingID
        '
        Me.lblBookingID.AutoEllipsis = True
        Me.lblBookingID.AutoSize = True
        Me.lblBookingID.BackColor = System.Drawing.SystemColors.Info
        Me.lblBookingID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBookingID.HighlightBorder = False
        Me.lblBookingID.Location = New System.Drawing.Point(0, 288)
        Me.lblBookingID.Name = "lblBookingID"
        Me.lblBookingID.Size = New System.Drawing.Size(63, 13)
        Me.lblBookingID.TabIndex = 9
        Me.lblBookingID.Text = "Booking ID:"
        Me.lblBookingID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservationID
        '
        Me.lblReservationID.AutoEllipsis = True
        Me.lblReservationID.AutoSize = True
        Me.lblReservationID.BackColor = System.Drawing.SystemColors.Info
        Me.lblReservationID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReservationID.HighlightBorder = False
        Me.lblReservationID.Location = New System.Drawing.Point(0, 272)
        Me.lblReservationID.Name = "lblReservationID"
        Me.lblReservationID.Size = New System.Drawing.Size(81, 13)
        Me.lblReservationID.TabIndex = 8
        Me.lblReservationID.Text = "Reservation ID:"
        Me.lblReservationID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.SystemColors.Info
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatus.HighlightBorder = False
        Me.lblStatus.Location = New System.Drawing.Point(0, 256)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(40, 13)
        Me.lblStatus.TabIndex = 7
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSetupType
        '
        Me.lblSetupType.AutoEllipsis = True
        Me.lblSetupType.AutoSize = True
        Me.lblSetupType.BackColor = System.Drawing.SystemColors.Info
        Me.lblSetupType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetupType.HighlightBorder = False
        Me.lblSetupType.Location = New System.Drawing.Point(0, 240)
        Me.lblSetupType.Name = "lblSetupType"
        Me.lblSetupType.Size = New System.Drawing.Size(65, 13)
        Me.lblSetupType.TabIndex = 6
        Me.lblSetupType.Text = "Setup Type:"
        Me.lblSetupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventTime
        '
        Me.lblEventTime.AutoEllipsis = True
        Me.lblEventTime.AutoSize = True
        Me.lblEventTime.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEventTime.HighlightBorder = False
        Me.lblEventTime.Location = New System.Drawing.Point(0, 224)
        Me.lblEventTime.Name = "lblEventTime"
        Me.lblEventTime.Size = New System.Drawing.Size(64, 13)
        Me.lblEventTime.TabIndex = 5
        Me.lblEventTime.Text = "Event Time:"
        Me.lblEventTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReserved
        '
        Me.lblReserved.AutoEllipsis = True
        Me.lblReserved.AutoSize = True
        Me.lblReserved.BackColor = System.Drawing.SystemColors.Info
        Me.lblReserved.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReserved.HighlightBorder = False
        Me.lblReserved.Location = New System.Drawing.Point(0, 208)
        Me.lblReserved.Name = "lblReserved"
        Me.lblReserved.Size = New System.Drawing.Size(56, 13)
        Me.lblReserved.TabIndex = 4
        Me.lblReserved.Text = "Reserved:"
        Me.lblReserved.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventName
        '
        Me.lblEventName.AutoEllipsis = True
        Me.lblEventName.AutoSize = True
        Me.lblEventName.BackColor = System.Drawing.SystemColors.Info
        Me.lblEventName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEventName.HighlightBorder = False
        Me.lblEventName.Location = New System.Drawing.Point(0, 64)
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Size = New System.Drawing.Size(69, 13)
        Me.lblEventName.TabIndex = 3
        Me.lblEventName.Text = "Event Name:"
        Me.lblEventName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.AutoSize = True
        Me.lblGroup.BackColor = System.Drawing.SystemColors.Info
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(0, 48)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(39, 13)
        Me.lblGroup.TabIndex = 2
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.AutoSize = True
        Me.lblRoom.BackColor = System.Drawing.SystemColors.Info
        Me.lblRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(0, 32)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(38, 13)
        Me.lblRoom.TabIndex = 1
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDate
        '
        Me.lblDate.AutoEllipsis = True
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.HighlightBorder = False
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(33, 13)
        Me.lblDate.TabIndex = 0
        Me.lblDate.Text = "Date:"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrServices
        '
        Me.tmrServices.Interval = 1000
        '
        'lblCheckedIn
        '
        Me.lblCheckedIn.AutoEllipsis = True
        Me.lblCheckedIn.AutoSize = True
        Me.lblCheckedIn.BackColor = System.Drawing.SystemColors.Info
        Me.lblCheckedIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheckedIn.HighlightBorder = False
        Me.lblCheckedIn.Location = New System.Drawing.Point(0, 448)
        Me.lblCheckedIn.Name = "lblCheckedIn"
        Me.lblCheckedIn.Size = New System.Drawing.Size(65, 13)
        Me.lblCheckedIn.TabIndex = 32
        Me.lblCheckedIn.Text = "Checked In:"
        Me.lblCheckedIn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCheckedInValue
        '
        Me.lblCheckedInValue.AutoEllipsis = True
        Me.lblCheckedInValue.AutoSize = True
        Me.lblCheckedInValue.BackColor = System.Drawing.SystemColors.Info
        Me.lblCheckedInValue.HighlightBorder = False
        Me.lblCheckedInValue.Location = New System.Drawing.Point(0, 448)
        Me.lblCheckedInValue.Name = "lblCheckedInValue"
        Me.lblCheckedInValue.Size = New System.Drawing.Size(62, 13)
        Me.lblCheckedInValue.TabIndex = 33
        Me.lblCheckedInValue.Text = "Checked In"
        Me.lblCheckedInValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BookToolTip
        '
        Me.Controls.Add(Me.pnlBase)
        Me.Name = "BookToolTip"
        Me.Size = New System.Drawing.Size(272, 499)
        Me.pnlBase.ResumeLayout(False)
        Me.pnlValue.ResumeLayout(False)
        Me.pnlValue.PerformLayout()
        Me.pnlField.ResumeLayout(False)
        Me.pnlField.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBase As System.Windows.Forms.Panel
    Friend WithEvents pnlValue As System.Windows.Forms.Panel
    Friend WithEvents lblBookingIDValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservationIDValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatusValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblSetupTypeValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventTimeValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservedValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventNameValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroupValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateValue As TELLERA.Common.Controls.Label
    Friend WithEvents pnlField As System.Windows.Forms.Panel
    Friend WithEvents lblBookingID As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservationID As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatus As TELLERA.Common.Controls.Label
    Friend WithEvents lblSetupType As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventTime As TELLERA.Common.Controls.Label
    Friend WithEvents lblReserved As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventName As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblDate As TELLERA.Common.Controls.Label
    Friend WithEvents lblLocalEventTime As TELLERA.Common.Controls.Label
    Friend WithEvents lblLocalReserved As TELLERA.Common.Controls.Label
    Friend WithEvents lblLocalEventTimeValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblLocalReservedValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactNameValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactPhoneValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactPhone As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactName As TELLERA.Common.Controls.Label
    Friend WithEvents lblBillingReferenceValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblBillingReference As TELLERA.Common.Controls.Label
    Friend WithEvents lblServiceOrdersExist As TELLERA.Common.Controls.Label
    Friend WithEvents lblServiceOrdersExistValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventType As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventTypeValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventCoordinator As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventCoordinatorValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblSalesperson As TELLERA.Common.Controls.Label
    Friend WithEvents lblLastBookingValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblFirstBookingValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblLastBooking As TELLERA.Common.Controls.Label
    Friend WithEvents lblFirstBooking As TELLERA.Common.Controls.Label
    Friend WithEvents tmrServices As System.Windows.Forms.Timer
    Friend WithEvents lblTotalBookingsValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblTotalBookings As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactFaxValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactFax As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactEmailAddressValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblContactEmailAddress As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuildingValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactEmailAddressValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactFaxValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactPhoneValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactNameValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactEmailAddress As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactFax As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactPhone As TELLERA.Common.Controls.Label
    Friend WithEvents lblAltContactName As TELLERA.Common.Controls.Label
    Friend WithEvents lblOutlookAppointmentValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblOutlookAppointment As TELLERA.Common.Controls.Label
    Friend WithEvents lblCheckedInValue As Common.Controls.Label
    Friend WithEvents lblCheckedIn As Common.Controls.Label
    Friend WithEvents lblSalespersonValue As Common.Controls.Label
End Class
