' Declares the fields of a form derived from GenericForm and a native SendMessage entry point. The
' fields are controls grouped into numbered panels, plus Previous, Next, Reset and Cancel buttons,
' date, time and room pickers, and billing, contact and booking inputs. Beside the controls it
' holds plain state: integers and strings for reservation, group and template context, Boolean
' flags, and ADO.NET data sets and views over room dates. Only declarations appear, so each field
' starts at its type's default (0, False or Nothing) until something assigns it.
#Region " Imports "

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Kernel.Managers
Imports TELLERA.Common.Extenders
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Controls
Imports TELLERA.QueryRequestDtos

#End Region

Partial Public Class frmReservationWizard
    Inherits GenericForm

#Region " Declarations "

    ''' <summary>
    ''' The IContainer type is the one Windows Forms uses to collect a form's non-visual components
    ''' so they can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Panel 1 Fields"

    ''' <summary>
    ''' Friend WithEvents lets event handlers bind to these controls through Handles clauses, and
    ''' Friend exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents pnlWizard1 As System.Windows.Forms.Panel
    Friend WithEvents pnlWizard3 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnReset As TELLERA.Common.Controls.Button
    Friend WithEvents txtProximityCode As System.Windows.Forms.TextBox
    Friend WithEvents tabDates As System.Windows.Forms.TabControl
    Friend WithEvents tabCalendar As System.Windows.Forms.TabPage
    Friend WithEvents tabSelectedDates As System.Windows.Forms.TabPage
    Friend WithEvents calCalendar As TELLERA.Common.BaseObjects.Calendar
    Friend WithEvents dgvSelectedDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' Integer fields such as this one hold 0 until assigned, so 0 is the only value that can mean
    ''' "not set yet" without an extra flag.
    ''' </summary>
    Private intSpecificRoomID As Integer
    Private intTimeZoneID As Integer
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkDefaultSetupTeardown As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents tabRooms As System.Windows.Forms.TabControl
    Friend WithEvents tabLocation As System.Windows.Forms.TabPage
    Friend WithEvents tabFeatures As System.Windows.Forms.TabPage
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents txtTempRoomDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblRoomSpecifications As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboFloor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvFeatures As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' An enum field defaults to the member whose underlying value is 0, not to a distinct "unset"
    ''' state.
    ''' </summary>
    Private intSpecificRoomType As TELLERA.Common.Constants.RoomClassification
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents Label24 As TELLERA.Common.Controls.Label
    Friend WithEvents Label25 As TELLERA.Common.Controls.Label
    Friend WithEvents lblProximityCode As TELLERA.Common.Controls.Label
    Friend WithEvents pnlCalendarButtons As System.Windows.Forms.Panel
    Friend WithEvents btnDatePattern As TELLERA.Common.Controls.Button
    Friend WithEvents btnClearMonth As TELLERA.Common.Controls.Button
    Friend WithEvents btnClearAllDates As TELLERA.Common.Controls.Button
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    ''' <summary>
    ''' A DataView filters and sorts a DataTable without copying its rows. Changes made through the
    ''' view reach the underlying table.
    ''' </summary>
    Private dvwRoomDates As DataView

#End Region

#Region "Panel 2 Fields"

#End Region

#Region "Panel 3 Fields"

    ''' <summary>
    ''' These controls have their own WithEvents fields, separate from the panel-1 controls. Any
    ''' logic has to address each control by its own name.
    ''' </summary>
    Friend WithEvents cboPaymentType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtBillingReference As System.Windows.Forms.TextBox
    Friend WithEvents lblBillingReference As TELLERA.Common.Controls.Label
    Friend WithEvents txtPONumber As System.Windows.Forms.TextBox
    Friend WithEvents lblPONumber As TELLERA.Common.Controls.Label
    Friend WithEvents cboEventCoordinator As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSalesPerson As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblSalesCategory As TELLERA.Common.Controls.Label
    Friend WithEvents cboSalesCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents cboRoomSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnBillingReferenceSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblSecondContactTemp As TELLERA.Common.Controls.Label
    Friend WithEvents lblFirstContactTemp As TELLERA.Common.Controls.Label
    Friend WithEvents pnlFirstContactInfo As System.Windows.Forms.Panel
    Friend WithEvents txtFirstContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSecondContactInfo As System.Windows.Forms.Panel
    Friend WithEvents txtSecondContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As TELLERA.Common.Controls.Label
    Friend WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnHolidays As TELLERA.Common.Controls.Button
    Friend WithEvents btnBuildingHours As TELLERA.Common.Controls.Button

#End Region

#Region "Panel 3 Shared Controls Fields"

    ''' <summary>
    ''' The controls in this region share a WithEvents declaration style with the other panels.
    ''' Their region name groups them as shared panel-3 controls.
    ''' </summary>
    Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
    Friend WithEvents btnRoomInfo As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWizard3AddBookings As System.Windows.Forms.Panel
    Friend WithEvents Label34 As TELLERA.Common.Controls.Label
    Friend WithEvents Label41 As TELLERA.Common.Controls.Label
    Friend WithEvents cboAddBookingsSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label48 As TELLERA.Common.Controls.Label
    Friend WithEvents cboAddBookingsEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label49 As TELLERA.Common.Controls.Label
    Friend WithEvents Label50 As TELLERA.Common.Controls.Label
    Friend WithEvents txtAddBookingsEventName As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label51 As TELLERA.Common.Controls.Label
    Friend WithEvents Label53 As TELLERA.Common.Controls.Label
    Friend WithEvents lblAddBookingsRoomSetup As TELLERA.Common.Controls.Label
    Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
    Friend WithEvents txtCapacity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtTeardownHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtSetupHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtSetupCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtAddBookingsSetupCount As TELLERA.Common.Controls.NumericTextBox

#End Region

#Region "Other Fields"
    ''' <summary>
    ''' The reservation, status and event-type identifiers are plain Integers. Each reads 0 until
    ''' assigned, in the same way as the room and time-zone identifiers above.
    ''' </summary>
    Private intExistingReservationID As Integer
    Private intExistingBookingCount As Integer
    Private intReservationStatusID As Integer
    Private intReservationEventTypeID As Integer
    ''' <summary>
    ''' The Boolean defaults to False, so a contact is treated as not required until something sets
    ''' this flag.
    ''' </summary>
    Private blnContactRequired As Boolean
    Private intGroupID As Integer
    ''' <summary>
    ''' The group strings are Nothing until assigned, not empty strings. Code that reads them must
    ''' allow for Nothing.
    ''' </summary>
    Private strGroupName As String
    Private strGroupPhone As String
    Private strGroupFax As String
    Private strGroupPhoneLabel As String
    Private strGroupFaxLabel As String
    Private strGroupEmailAddress As String

#Region " Web Request "

    ''' <summary>
    ''' The field holds a reference, so it is Nothing until an instance is assigned. Any member call
    ''' made before that point throws a NullReferenceException.
    ''' </summary>
    Private objWebRequest As WebRequest

#End Region

#End Region

#Region " Shared Fields "

    ''' <summary>
    ''' Every flag in this region starts as False. Each one therefore describes a condition that is
    ''' off until it is explicitly turned on.
    ''' </summary>
    Private blnCheckGroupStatusOnLeave As Boolean
    Private blnResetBuildings As Boolean
    Private blnPanel3DataIsSet As Boolean
    Private blnSkipPanel2 As Boolean
    ''' <summary>
    ''' The two DataSet fields and the DataView fields are independent references. Several views may
    ''' sit over one table, and a filter on one view does not change what another view shows.
    ''' </summary>
    Private dsRoomDates As DataSet
    Private dsDates As DataSet
    Private dvwRoomDatesDates As DataView
    Private dvwRoomDatesConflict As DataView
    Private blnInitialized As Boolean
    Private blnLoadHotelingValues As Boolean
    Private strBuildingCode As String
    Private blnCalendarInitialized As Boolean
    Private blnManualDateTimeChange As Boolean
    Private blnDatePatternSelection As Boolean

#End Region

#Region "Booking Label Declaration"

    ''' <summary>
    ''' At class level, Dim declares a Private field, the same as the Private declarations around
    ''' it.
    ''' </summary>
    Dim lblBooking As TELLERA.Common.Controls.BookEventLabel

#End Region

#Region "UDFs"
    ''' <summary>
    ''' A DataView is held here rather than a table, so consumers see whatever row filter or sort is
    ''' applied to it.
    ''' </summary>
    Private dvwUDFs As DataView
#End Region

    Private strSelectedFieldName As String
    Private strCaptionText As String

    ''' <summary>
    ''' The web user and wizard template identifiers also default to 0.
    ''' </summary>
    Private intWebUserID As Integer
    Private intWizardTemplateID As Integer
    ''' <summary>
    ''' The field's name matches its type's name, which VB permits. Inside this class, the bare name
    ''' frmNavigator refers to the field rather than to the type, except where only a type is valid.
    ''' </summary>
    Private frmNavigator As frmNavigator
    Private blnWizardTemplateChanged As Boolean
    Private strWizardTemplateEventName As String
    ''' <summary>
    ''' The flag defaults to False, like the other Boolean state in this class.
    ''' </summary>
    Private blnLoadingTemplates As Boolean
    Private vcAddBookingSettings As ReservationWizardAddVCBookings
#End Region

    ''' <summary>
    ''' The EntryPoint maps this method to the ANSI export of SendMessage in User32. The runtime
    ''' supplies its body, which is why the declaration is Shared and has nothing between Function
    ''' and End Function. The window handle is passed as IntPtr and the message values as 32-bit
    ''' integers by value.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("User32", EntryPoint:="SendMessageA")>
    Private Shared Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As Integer, lParam As Integer) As Boolean
    End Function

End Class
