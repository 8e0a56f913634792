' Declares the labels, buttons, menu items and refresh timer held by the Book user control, each
' WithEvents so that handlers can bind to them through Handles clauses.
Imports TELLERA.Common.Controls

Partial Class Book
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Label29 As TELLERA.Common.Controls.Label
    Friend WithEvents Label30 As TELLERA.Common.Controls.Label
    Friend WithEvents Label31 As TELLERA.Common.Controls.Label
    Friend WithEvents Label32 As TELLERA.Common.Controls.Label
    Friend WithEvents mnuChangeStatus As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopyBooking As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update these controls
    ''' directly; it stays idle until enabled or started.
    ''' </summary>
    Friend WithEvents tmrRefreshBook As System.Windows.Forms.Timer
    ''' <summary>
    ''' This menu item and mnuResetRooms use the library's MenuItem type, unlike the standard menu
    ''' items beside them.
    ''' </summary>
    Friend WithEvents mnuFilterRooms As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button35 As TELLERA.Common.Controls.Button
    Friend WithEvents mnuResetRooms As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button36 As TELLERA.Common.Controls.Button
    Friend WithEvents mnuSwapCourse As System.Windows.Forms.MenuItem
    Friend WithEvents lblCapacity As TELLERA.Common.Controls.Label
    Friend WithEvents mnuEndNow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCheckIn As System.Windows.Forms.MenuItem
    Friend WithEvents Label24 As TELLERA.Common.Controls.Label
End Class
