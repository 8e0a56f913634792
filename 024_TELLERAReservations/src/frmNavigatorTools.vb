' Declares part of a Windows Forms class built on GenericForm: the controls for editing booking
' counts, status, dates, times and rooms, plus the private state the class works with. That state
' is reservation, room, rate plan and status IDs, DataSets with DataViews over them, and Boolean
' flags. Because the controls are declared WithEvents, Handles clauses in the class can bind
' methods to their events. A native SendMessage import gives the class a way to send Windows
' messages to a window handle directly.
Imports TELLERA.Common.BaseObjects.GenericForm
Imports System.Windows.Forms

Imports System.Data.SqlClient
Imports TELLERA.Common.Controls
Imports TELLERA.Outlook
Imports OutlookApp = Microsoft.Office.Interop.Outlook
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Helpers

Imports System.Threading
Imports TELLERA.License
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.Common.Log
Imports System.Runtime.InteropServices


Partial Public Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Standard System.ComponentModel container type, used to group components so they can be
    ''' disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The estimated, guaranteed and actual counts use NumericTextBox rather than a plain TextBox,
    ''' as do the setup count, attendance and number-of-days fields below.
    ''' </summary>
    Friend WithEvents txtAddBookingDetailEstimatedCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtAddBookingDetailGuaranteedCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtAddBookingDetailActualCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblChangeBookingMiscellaneous As TELLERA.Common.Controls.Label
    Friend WithEvents pnlChangeBookingMiscellaneous As System.Windows.Forms.Panel
    Friend WithEvents txtChangeBookingSetupCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtChangeBookingAttendance As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlChangeBookingDateTime As System.Windows.Forms.Panel
    Friend WithEvents Label53 As TELLERA.Common.Controls.Label
    Friend WithEvents Label54 As TELLERA.Common.Controls.Label
    Friend WithEvents cboChangeBookingDate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboChangeBookingTime As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label55 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlNumberOfDays As System.Windows.Forms.Panel
    Friend WithEvents pnlSpecificDate As System.Windows.Forms.Panel
    Friend WithEvents timEventEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label57 As TELLERA.Common.Controls.Label
    Friend WithEvents Label58 As TELLERA.Common.Controls.Label
    Friend WithEvents timReservedEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label59 As TELLERA.Common.Controls.Label
    Friend WithEvents timEventStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label60 As TELLERA.Common.Controls.Label
    Friend WithEvents timReservedStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents calBookingDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblChangeBookingStatus As TELLERA.Common.Controls.Label
    Friend WithEvents pnlChangeBookingStatus As System.Windows.Forms.Panel
    Friend WithEvents Label62 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlStatusCancel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Unlike most inputs here, the cancel fields are plain System.Windows.Forms text boxes, so
    ''' they carry none of the TELLERA control behaviour.
    ''' </summary>
    Friend WithEvents txtCanceledBy As System.Windows.Forms.TextBox
    Friend WithEvents txtCancelReason As System.Windows.Forms.TextBox
    Friend WithEvents txtNumberOfDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblMoveBookings As TELLERA.Common.Controls.Label
    Friend WithEvents lblChangeBookingDateTime As TELLERA.Common.Controls.Label
    Friend WithEvents lblChangeBookingRooms As TELLERA.Common.Controls.Label
    Friend WithEvents pnlChangeRoomTimes As System.Windows.Forms.Panel
    Friend WithEvents dgvChangeRoomTimes As TELLERA.Common.Controls.DataGridView
    Friend WithEvents chkHideCanceledBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlChangeRoomSearch As System.Windows.Forms.Panel
    Friend WithEvents lblRoomTime As TELLERA.Common.Controls.Label
    Friend WithEvents dgvChangeRoomBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnChangeRoomSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnChangeRoomUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents calReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents Label69 As TELLERA.Common.Controls.Label
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tabChangeRoomSearch As System.Windows.Forms.TabControl
    Friend WithEvents tabLocationStatus As System.Windows.Forms.TabPage
    Friend WithEvents tabFeatures As System.Windows.Forms.TabPage
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label

    ''' <summary>
    ''' Integer fields start at 0 until assigned, so a zero ID means no value has been set yet.
    ''' intOldStatusID sits beside intStatusID, which allows a status change to be compared against
    ''' the earlier value.
    ''' </summary>
    Private intReservationID As Integer
    Private intRoomID As Integer
    Private intRatePlanID As Integer
    Private intPageCount As Integer
    Private intStatusID As Integer
    Private intCopyReservationBuildingClosuresCount As Integer
    Private intOldStatusID As Integer
    Private intCourseActualEnrollment As Integer

    ''' <summary>
    ''' The tool mode is held both as the Tool type and as a string. Code that switches modes has to
    ''' keep the two in step itself.
    ''' </summary>
    Private intToolMode As Tool
    Private strToolMode As String

    ''' <summary>
    ''' DataView and DataSet fields are Nothing until assigned, so any member that reads them before
    ''' they are loaded gets a NullReferenceException. strResourceFilter and strFilter are also
    ''' Nothing by default, not empty strings.
    ''' </summary>
    Private dvwResources As DataView
    Private dvwResourcesSelected As DataView
    Private dvwPackages As DataView
    Private dvwItems As DataView
    Private dvwCopyBookingDetails As DataView
    Private dvwReservationDiscountBookingDetails As DataView
    Private dvwChangeRoomTimes As DataView
    Private dvwRoomDates As DataView
    Private dvwRoomDatesDates As DataView
    Private dvwRoomDatesConflict As DataView
    Private dvwResults As DataView
    Private dvwResourcePricing As DataView
    Private strResourceFilter As String
    Private strFilter As String
    Private dstResources As DataSet
    Private dsDates As DataSet
    Private dsRoomDates As DataSet
    Private dstSelections As DataSet
    Private dstPackageSelections As DataSet
    ''' <summary>
    ''' Boolean flags default to False, so each one describes the off state until some code sets it.
    ''' </summary>
    Private blnRoomChanged As Boolean
    Private blnNoBookingDetails As Boolean

    Private blnPAMID As Boolean
    Private blnVCKeepTogether As Boolean
    Private blnShowMenuPanel As Boolean
    Private blnDeleteAttendeeItem As Boolean
    Private blnCampusCourse As Boolean
    Private blnBookingDetailsAdded As Boolean
    Private blnAllowNotesEdit As Boolean

    'Declared to hold orignal data set from BookingAttendee.  Was added to maintain speed in
    'Navigator Attendee tab.
    Private dstAttendees As DataSet

    ''' <summary>
    ''' Despite the "int" prefix, these two fields are typed as ResourceBlock and CategoryType
    ''' rather than Integer. Only intSelectedCategoryID is a plain Integer.
    ''' </summary>
    Private intCategoryResourceBlockID As ResourceBlock
    Private intCategoryType As CategoryType
    Private intSelectedCategoryID As Integer

    ''' <summary>
    ''' Starts at 0 like the other Integer fields until it is assigned.
    ''' </summary>
    Private lastSODID As Integer

    ''' <summary>
    ''' Binds to the ANSI entry point of the Win32 SendMessage. It hands msg, wParam and lParam to
    ''' the target window's procedure and waits for that procedure to return. The reply is marshaled
    ''' as Boolean, so any nonzero result reads as True.
    ''' </summary>
    <DllImport("User32", EntryPoint:="SendMessageA")>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function

End Class
