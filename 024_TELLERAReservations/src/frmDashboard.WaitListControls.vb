' Declares part of the dashboard form's control fields: panels, two data grids, buttons, combo
' boxes, labels, a check box, a menu item, calendar and time drop-downs, and two Windows Forms
' timers. Every field is declared WithEvents, so a method of the form can subscribe to a control's
' events with a Handles clause. That subscription moves with the field: assigning a different
' control to it detaches the handler from the old instance and attaches it to the new one.
Imports TELLERA.Common.Controls

Partial Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Friend fields can be read and replaced by any code in the same assembly, not only by the
    ''' form itself. Setting one to Nothing therefore silently removes its Handles subscriptions.
    ''' </summary>
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' CalendarDropDown and TimeDropDown are written without a namespace, so they must resolve
    ''' through the Imports above or through the project's own imports.
    ''' </summary>
    Friend WithEvents calBuildingHoursExceptionsDateStart As CalendarDropDown
    Friend WithEvents calBuildingHoursExceptionsDateEnd As CalendarDropDown
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuildingHoursExceptionsView As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlWebRequestFilter As System.Windows.Forms.Panel
    Friend WithEvents cboRoom As TELLERA.Common.Controls.ComboBox
    ''' <summary>
    ''' This is the only field declared Protected instead of Friend. Forms derived from this one can
    ''' reach it, but other types in the assembly that do not inherit from the form cannot.
    ''' </summary>
    Protected WithEvents lblRoom As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can touch these
    ''' controls directly without marshalling.
    ''' </summary>
    Friend WithEvents tmrLoad As System.Windows.Forms.Timer
    Friend WithEvents btnWebReservations As TELLERA.Common.Controls.Button
    Friend WithEvents btnWaitList As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWaitList As System.Windows.Forms.Panel
    Friend WithEvents dgvWaitList As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlWaitListDates As System.Windows.Forms.Panel
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents calWaitListDateStart As CalendarDropDown
    Friend WithEvents calWaitListDateEnd As CalendarDropDown
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents cboWaitListView As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlWaitListControls As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshWaitList As TELLERA.Common.Controls.Button
    Friend WithEvents btnGoToWaitList As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWebReservations As System.Windows.Forms.Panel
    Friend WithEvents dgvWebReservations As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlWebReservationsControls As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshWebReservations As TELLERA.Common.Controls.Button
    Friend WithEvents btnGoToWebReservations As TELLERA.Common.Controls.Button
    Friend WithEvents tmrDoubleClick As System.Windows.Forms.Timer
    Friend WithEvents pnlQueries As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDates As System.Windows.Forms.Panel
    Friend WithEvents pnlAcademic As System.Windows.Forms.Panel
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents pnlDatesSpecific As System.Windows.Forms.Panel
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents calDateEnd As CalendarDropDown
    Friend WithEvents chkUseSpecificTimes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calDateStart As CalendarDropDown
    Friend WithEvents pnlTimes As System.Windows.Forms.Panel
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents timEndingTime As TimeDropDown
    Friend WithEvents timStartingTime As TimeDropDown
    Friend WithEvents pnlDatesSpecial As System.Windows.Forms.Panel
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDates As TELLERA.Common.Controls.ComboBox
    Friend WithEvents mnuQueryOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
End Class
