<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteOldData
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents chkBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calBookingDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calHistoryDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkHistory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUnusedGroups As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUnusedContacts As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calEmailHistoryDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkEmailHistory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calHolidayDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkHolidays As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents calBuildingHoursDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkBuildingHours As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calNotificationsDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calKioskTransactionsDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkKioskTransactions As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUnusedWebUsersTiedToGroups As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkArchiveBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calArchivedBookingDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkArchivedBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calAttachmentsDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkAttachments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkNotifications As TELLERA.Common.Controls.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.chkBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calBookingDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.calHistoryDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkHistory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUnusedGroups = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUnusedContacts = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calEmailHistoryDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkEmailHistory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calHolidayDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkHolidays = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.calBuildingHoursDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkBuildingHours = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calNotificationsDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkNotifications = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calKioskTransactionsDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkKioskTransactions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUnusedWebUsersTiedToGroups = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkArchiveBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calArchivedBookingDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkArchivedBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calAttachmentsDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkAttachments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(283, 355)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(367, 355)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "&Cancel"
        '
        'chkBookings
        '
        Me.chkBookings.AutoEllipsis = True
        Me.chkBookings.Location = New System.Drawing.Point(8, 8)
        Me.chkBookings.Name = "chkBookings"
        Me.chkBookings.Size = New System.Drawing.Size(208, 24)
        Me.chkBookings.TabIndex = 0
        Me.chkBookings.Text = "Bookings On Or Before:"
        '
        'calBookingDate
        '
        Me.calBookingDate.BackColor = System.Drawing.SystemColors.Control
        Me.calBookingDate.BuildingID = 0
        Me.calBookingDate.DateFormat = Nothing
        Me.calBookingDate.DateSelected = New Date(CType(0, Long))
        Me.calBookingDate.Enabled = False
        Me.calBookingDate.Location = New System.Drawing.Point(220, 8)
        Me.calBookingDate.Name = "calBookingDate"
        Me.calBookingDate.Size = New System.Drawing.Size(100, 20)
        Me.calBookingDate.TabIndex = 1
        '
        'calHistoryDate
        '
        Me.calHistoryDate.BackColor = System.Drawing.SystemColors.Control
        Me.calHistoryDate.BuildingID = 0
        Me.calHistoryDate.DateFormat = Nothing
        Me.calHistoryDate.DateSelected = New Date(CType(0, Long))
        Me.calHistoryDate.Enabled = False
        Me.calHistoryDate.Location = New System.Drawing.Point(220, 60)
        Me.calHistoryDate.Name = "calHistoryDate"
        Me.calHistoryDate.Size = New System.Drawing.Size(100, 20)
        Me.calHistoryDate.TabIndex = 6
        '
        'chkHistory
        '
        Me.chkHistory.AutoEllipsis = True
        Me.chkHistory.Location = New System.Drawing.Point(8, 60)
        Me.chkHistory.Name = "chkHistory"
        Me.chkHistory.Size = New System.Drawing.Size(208, 24)
        Me.chkHistory.TabIndex = 5
        Me.chkHistory.Text = "Historical Data On Or Before:"
        '
        'chkUnusedGroups
        '
        Me.chkUnusedGroups.AutoEllipsis = True
        Me.chkUnusedGroups.Location = New System.Drawing.Point(8, 284)
        Me.chkUnusedGroups.Name = "chkUnusedGroups"
        Me.chkUnusedGroups.Size = New System.Drawing.Size(208, 24)
        Me.chkUnusedGroups.TabIndex = 19
        Me.chkUnusedGroups.Text = "Unused Groups"
        '
        'chkUnusedContacts
        '
        Me.chkUnusedContacts.AutoEllipsis = True
        Me.chkUnusedContacts.Location = New System.Drawing.Point(8, 312)
        Me.chkUnusedContacts.Name = "chkUnusedContacts"
        Me.chkUnusedContacts.Size = New System.Drawing.Size(208, 24)
        Me.chkUnusedContacts.TabIndex = 20
        Me.chkUnusedContacts.Text = "Unused Contacts"
        '
        'calEmailHistoryDate
        '
        Me.calEmailHistoryDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEmailHistoryDate.BuildingID = 0
        Me.calEmailHistoryDate.DateFormat = Nothing
        Me.calEmailHistoryDate.DateSelected = New Date(CType(0, Long))
        Me.calEmailHistoryDate.Enabled = False
        Me.calEmailHistoryDate.Location = New System.Drawing.Point(220, 86)
        Me.calEmailHistoryDate.Name = "calEmailHistoryDate"
        Me.calEmailHistoryDate.Size = New System.Drawing.Size(100, 20)
        Me.calEmailHistoryDate.TabIndex = 8
        '
        'chkEmailHistory
        '
        Me.chkEmailHistory.AutoEllipsis = True
        Me.chkEmailHistory.Location = New System.Drawing.Point(8, 86)
        Me.chkEmailHistory.Name = "chkEmailHistory"
        Me.chkEmailHistory.Size = New System.Drawing.Size(208, 24)
        Me.chkEmailHistory.TabIndex = 7
        Me.chkEmailHistory.Text = "Email History On Or Before:"
        '
        'calHolidayDate
        '
        Me.calHolidayDate.BackColor = System.Drawing.SystemColors.Control
        Me.calHolidayDate.BuildingID = 0
        Me.calHolidayDate.DateFormat = Nothing
        Me.calHolidayDate.DateSelected = New Date(CType(0, Long))
        Me.calHolidayDate.Enabled = False
        Me.calHolidayDate.Location = New System.Drawing.Point(220, 138)
        Me.calHolidayDate.Name = "calHolidayDate"
        Me.calHolidayDate.Size = New System.Drawing.Size(100, 20)
        Me.calHolidayDate.TabIndex = 12
        '
        'chkHolidays
        '
        Me.chkHolidays.AutoEllipsis = True
        Me.chkHolidays.Location = New System.Drawing.Point(8, 138)
        Me.chkHolidays.Name = "chkHolidays"
        Me.chkHolidays.Size = New System.Drawing.Size(208, 24)
        Me.chkHolidays.TabIndex = 11
        Me.chkHolidays.Text = "Special Dates On Or Before:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 347)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(443, 2)
        Me.Label6.TabIndex = 16
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calBuildingHoursDate
        '
        Me.calBuildingHoursDate.BackColor = System.Drawing.SystemColors.Control
        Me.calBuildingHoursDate.BuildingID = 0
        Me.calBuildingHoursDate.DateFormat = Nothing
        Me.calBuildingHoursDate.DateSelected = New Date(CType(0, Long))
        Me.calBuildingHoursDate.Enabled = False
        Me.calBuildingHoursDate.Location = New System.Drawing.Point(220, 166)
        Me.calBuildingHoursDate.Name = "calBuildingHoursDate"
        Me.calBuildingHoursDate.Size = New System.Drawing.Size(100, 20)
        Me.calBuildingHoursDate.TabIndex = 14
        '
        'chkBuildingHours
        '
        Me.chkBuildingHours.AutoEllipsis = True
        Me.chkBuildingHours.Location = New System.Drawing.Point(8, 166)
        Me.chkBuildingHours.Name = "chkBuildingHours"
        Me.chkBuildingHours.Size = New System.Drawing.Size(208, 24)
        Me.chkBuildingHours.TabIndex = 13
        Me.chkBuildingHours.Text = "Building Hours On Or Before:"
        '
        'calNotificationsDate
        '
        Me.calNotificationsDate.BackColor = System.Drawing.SystemColors.Control
        Me.calNotificationsDate.BuildingID = 0
        Me.calNotificationsDate.DateFormat = Nothing
        Me.calNotificationsDate.DateSelected = New Date(CType(0, Long))
        Me.calNotificationsDate.Enabled = False
        Me.calNotificationsDate.Location = New System.Drawing.Point(220, 194)
        Me.calNotificationsDate.Name = "calNotificationsDate"
        Me.calNotificationsDate.Size = New System.Drawing.Size(100, 20)
        Me.calNotificationsDate.TabIndex = 16
        '
        'chkNotifications
        '
        Me.chkNotifications.AutoEllipsis = True
        Me.chkNotifications.Location = New System.Drawing.Point(8, 194)
        Me.chkNotifications.Name = "chkNotifications"
        Me.chkNotifications.Size = New System.Drawing.Size(208, 24)
        Me.chkNotifications.TabIndex = 15
        Me.chkNotifications.Text = "Notifications On Or Before:"
        '
        'calKioskTransactionsDate
        '
        Me.calKioskTransactionsDate.BackColor = System.Drawing.SystemColors.Control
        Me.calKioskTransactionsDate.BuildingID = 0
        Me.calKioskTransactionsDate.DateFormat = Nothing
        Me.calKioskTransactionsDate.DateSelected = New Date(CType(0, Long))
        Me.calKioskTransactionsDate.Enabled = False
        Me.calKioskTransactionsDate.Location = New System.Drawing.Point(220, 224)
        Me.calKioskTransactionsDate.Name = "calKioskTransactionsDate"
        Me.calKioskTransactionsDate.Size = New System.Drawing.Size(100, 20)
        Me.calKioskTransactionsDate.TabIndex = 18
        '
        'chkKioskTransactions
        '
        Me.chkKioskTransactions.AutoEllipsis = True
        Me.chkKioskTransactions.Location = New System.Drawing.Point(8, 224)
        Me.chkKioskTransactions.Name = "chkKioskTransactions"
        Me.chkKioskTransactions.Size = New System.Drawing.Size(208, 24)
        Me.chkKioskTransactions.TabIndex = 17
        Me.chkKioskTransactions.Text = "Kiosk Transactions On Or Before:"
        '
        'chkUnusedWebUsersTiedToGroups
        '
        Me.chkUnusedWebUsersTiedToGroups.AutoEllipsis = True
        Me.chkUnusedWebUsersTiedToGroups.Location = New System.Drawing.Point(8, 254)
        Me.chkUnusedWebUsersTiedToGroups.Name = "chkUnusedWebUsersTiedToGroups"
        Me.chkUnusedWebUsersTiedToGroups.Size = New System.Drawing.Size(365, 24)
        Me.chkUnusedWebUsersTiedToGroups.TabIndex = 19
        Me.chkUnusedWebUsersTiedToGroups.Text = "Unused Everyday Users (not recommended for multi-database users)"
        '
        'chkArchiveBookings
        '
        Me.chkArchiveBookings.AutoEllipsis = True
        Me.chkArchiveBookings.Enabled = False
        Me.chkArchiveBookings.Location = New System.Drawing.Point(326, 7)
        Me.chkArchiveBookings.Name = "chkArchiveBookings"
        Me.chkArchiveBookings.Size = New System.Drawing.Size(116, 24)
        Me.chkArchiveBookings.TabIndex = 2
        Me.chkArchiveBookings.Text = "Archive Bookings"
        '
        'calArchivedBookingDate
        '
        Me.calArchivedBookingDate.BackColor = System.Drawing.SystemColors.Control
        Me.calArchivedBookingDate.BuildingID = 0
        Me.calArchivedBookingDate.DateFormat = Nothing
        Me.calArchivedBookingDate.DateSelected = New Date(CType(0, Long))
        Me.calArchivedBookingDate.Enabled = False
        Me.calArchivedBookingDate.Location = New System.Drawing.Point(220, 34)
        Me.calArchivedBookingDate.Name = "calArchivedBookingDate"
        Me.calArchivedBookingDate.Size = New System.Drawing.Size(100, 20)
        Me.calArchivedBookingDate.TabIndex = 4
        '
        'chkArchivedBookings
        '
        Me.chkArchivedBookings.AutoEllipsis = True
        Me.chkArchivedBookings.Location = New System.Drawing.Point(8, 34)
        Me.chkArchivedBookings.Name = "chkArchivedBookings"
        Me.chkArchivedBookings.Size = New System.Drawing.Size(208, 24)
        Me.chkArchivedBookings.TabIndex = 3
        Me.chkArchivedBookings.Text = "Archived Bookings On Or Before:"
        '
        'calAttachmentsDate
        '
        Me.calAttachmentsDate.BackColor = System.Drawing.SystemColors.Control
        Me.calAttachmentsDate.BuildingID = 0
        Me.calAttachmentsDate.DateFormat = Nothing
        Me.calAttachmentsDate.DateSelected = New Date(CType(0, Long))
        Me.calAttachmentsDate.Enabled = False
        Me.calAttachmentsDate.Location = New System.Drawing.Point(220, 112)
        Me.calAttachmentsDate.Name = "calAttachmentsDate"
        Me.calAttachmentsDate.Size = New System.Drawing.Size(100, 20)
        Me.calAttachmentsDate.TabIndex = 10
        '
        'chkAttachments
        '
        Me.chkAttachments.AutoEllipsis = True
        Me.chkAttachments.Location = New System.Drawing.Point(8, 112)
        Me.chkAttachments.Name = "chkAttachments"
        Me.chkAttachments.Size = New System.Drawing.Size(208, 24)
        Me.chkAttachments.TabIndex = 9
        Me.chkAttachments.Text = "Attachments Added On Or Before:"
        '
        'frmDeleteOldData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(451, 385)
        Me.Controls.Add(Me.calAttachmentsDate)
        Me.Controls.Add(Me.chkAttachments)
        Me.Controls.Add(Me.calArchivedBookingDate)
        Me.Controls.Add(Me.chkArchivedBookings)
        Me.Controls.Add(Me.chkArchiveBookings)
        Me.Controls.Add(Me.chkUnusedWebUsersTiedToGroups)
        Me.Controls.Add(Me.calKioskTransactionsDate)
        Me.Controls.Add(Me.chkKioskTransactions)
        Me.Controls.Add(Me.calNotificationsDate)
        Me.Controls.Add(Me.chkNotifications)
        Me.Controls.Add(Me.calBuildingHoursDate)
        Me.Controls.Add(Me.chkBuildingHours)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.calHolidayDate)
        Me.Controls.Add(Me.chkHolidays)
        Me.Controls.Add(Me.calEmailHistoryDate)
        Me.Controls.Add(Me.chkEmailHistory)
        Me.Controls.Add(Me.chkUnusedContacts)
        Me.Controls.Add(Me.chkUnusedGroups)
        Me.Controls.Add(Me.calHistoryDate)
        Me.Controls.Add(Me.chkHistory)
        Me.Controls.Add(Me.calBookingDate)
        Me.Controls.Add(Me.chkBookings)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "System_Administration/Deleting_Old_Data.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(457, 413)
        Me.Name = "frmDeleteOldData"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Delete Old Data"
        Me.ResumeLayout(False)

    End Sub
End Class
