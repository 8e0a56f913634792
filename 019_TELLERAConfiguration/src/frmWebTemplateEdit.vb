' Declares, for the edit form frmWebTemplateEdit that inherits EditForm, the controls of a tabbed
' editor and the private fields that hold its working state. The tab pages cover description,
' rooms, categories, booking rules, defaults, and terms and conditions. They hold combo boxes for
' booking statuses, numeric boxes for cut-offs and limits, pickers for rooms and categories, and a
' plain-text editor and an HTML editor. Every control field is Friend and WithEvents, so other
' code in the assembly can reach it and handlers can bind to it. The private fields are one
' DataTable, four DataViews, two filter strings and an initializing flag, and none of them is
' assigned here.
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.BaseObjects
Imports TELLERA.SqlDtos
Imports System.Drawing.Imaging
Imports SpiceLogic.WinHTMLEditor.ClientFramework.ServerFramework
Imports SpiceLogic.WinHTMLEditor.ClientFramework

Partial Public Class frmWebTemplateEdit
    Inherits EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, as are all the controls below, so that Handles clauses can bind to
    ''' them. Assigning a new instance to one of these fields moves those handlers onto the new
    ''' control and away from the old one.
    ''' </summary>
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The order of these field declarations has no effect on layout. Z-order comes from the order
    ''' in which controls are added to their parents, and tab order comes from TabIndex.
    ''' </summary>
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The reserve, request, cancel and conflict status boxes, and the rule-violation box further
    ''' down, are separate instances of the same TELLERA ComboBox type, so a setting made on one
    ''' does not reach the others.
    ''' </summary>
    Friend WithEvents cboReserveStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboRequestStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRequestStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboCancelStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents lblMaxDays As TELLERA.Common.Controls.Label
    Friend WithEvents calMaxDays As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calMinDays As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblMinDays As TELLERA.Common.Controls.Label
    Friend WithEvents cboMaxDays As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboMinDays As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents tabCategories As System.Windows.Forms.TabPage
    Friend WithEvents txtMaxDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlBookingDays As System.Windows.Forms.Panel
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents cboMode As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblMode As TELLERA.Common.Controls.Label
    Friend WithEvents lblDescription As TELLERA.Common.Controls.Label
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents pnlMinCutOff As System.Windows.Forms.Panel
    Friend WithEvents lblNewBookingCutoffHours As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The new-booking cut-off has an hours box, a time-of-day drop-down in its own panel, a days
    ''' box and a use-cutoff checkbox, all separate controls.
    ''' </summary>
    Friend WithEvents numNewBookingCutOffHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlNewBookingCutOffTime As System.Windows.Forms.Panel
    Friend WithEvents timNewBookingCutOffTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents numNewBookingCutOffDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents tabBookingRules As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The cancel cut-off repeats the new-booking set, with an hours box, a time drop-down in its
    ''' own panel, a days box and chkCancelUseCutoff at the end of the list. Keep both sets in mind
    ''' when changing either one.
    ''' </summary>
    Friend WithEvents lblCancelCutOffHours As TELLERA.Common.Controls.Label
    Friend WithEvents numCancelCutOffHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlCancelCutOffTime As System.Windows.Forms.Panel
    Friend WithEvents timCancelCutOffTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCutOffDays As TELLERA.Common.Controls.Label
    Friend WithEvents numCancelCutOffDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblBookingRequirements As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents numMaxBookings As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents chkNewBookingUseCutoff As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlBookingRequirements As System.Windows.Forms.Panel
    Friend WithEvents chkAllowInvitations As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pikCategories As TELLERA.Common.Controls.Picker
    Friend WithEvents tabDefaults As System.Windows.Forms.TabPage
    Friend WithEvents pnlDefaultsEnterprise As System.Windows.Forms.Panel
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblEventTime As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEventName As System.Windows.Forms.TextBox
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlDefaults As Panel
    Friend WithEvents txtSearchParameters As TextBox
    ''' <summary>
    ''' Controls.Label is a partial name, and the file's Imports TELLERA.Common lets it resolve into
    ''' the TELLERA.Common.Controls namespace, the same one written out in full above.
    ''' </summary>
    Friend WithEvents Label23 As Controls.Label
    Friend WithEvents numMaxNumberMinutes As Controls.NumericTextBox
    Friend WithEvents lblMaxNumberMinutes As Controls.Label
    Friend WithEvents tabTermsAndConditions As TabPage
    ''' <summary>
    ''' WinForms radio buttons only exclude one another when they share a parent container, so where
    ''' these two are placed decides whether checking one clears the other.
    ''' </summary>
    Friend WithEvents rdoPlainText As Controls.RadioButton
    Friend WithEvents rdoHTML As Controls.RadioButton
    ''' <summary>
    ''' The plain-text box and the HTML editor are two distinct controls, so text typed in one is
    ''' not reflected in the other.
    ''' </summary>
    Friend WithEvents txtPlainText As Controls.RichTextBox
    Friend WithEvents chkOutlook As Controls.CheckBox
    Friend WithEvents cboRuleViolationStatus As Controls.ComboBox
    Friend WithEvents Label25 As Controls.Label
    Friend WithEvents cboDefaultSetupType As Controls.ComboBox
    Friend WithEvents Label24 As Controls.Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents pnlMaxBookingDates As Panel
    Friend WithEvents numMaxBookingsPerDateRange As Controls.NumericTextBox
    Friend WithEvents lblMaxBookingsPerDateRange As Controls.Label
    Friend WithEvents numMaxBookingsPerDate As Controls.NumericTextBox
    Friend WithEvents Label22 As Controls.Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label28 As Controls.Label
    Friend WithEvents Label27 As Controls.Label
    Friend WithEvents Label26 As Controls.Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel7 As Panel
    ''' <summary>
    ''' The type is written with its full namespace because the file's two SpiceLogic imports cover
    ''' only the ClientFramework namespaces, not WinHTMLEditor.WinForm.
    ''' </summary>
    Friend WithEvents txtHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents chkEnableForWebApp As Controls.CheckBox
    Friend WithEvents Label14 As Controls.Label
    Friend WithEvents lblEverydayUserApplications As Controls.Label
    Friend WithEvents chkAvailableAtCheckout As Controls.CheckBox
    ''' <summary>
    ''' Being a TELLERA CheckBox reached through the partial Controls name, it resolves the same way
    ''' as the labels and combo boxes declared with that prefix.
    ''' </summary>
    Friend WithEvents chkCancelUseCutoff As Controls.CheckBox

#Region " Member Variables "
    ''' <summary>
    ''' Starts as False, like any Boolean field, until something sets it.
    ''' </summary>
    Private blnInitializing As Boolean

    ''' <summary>
    ''' Starts as Nothing until something assigns a table.
    ''' </summary>
    Private dtbAttendeesSelected As DataTable

    ''' <summary>
    ''' Both views start as Nothing, so any use before they are assigned needs a null check.
    ''' </summary>
    Private dvwAttendeesSelected As DataView
    ''' <summary>
    ''' A DataView copies no rows; it reads its table live, so rows added to or removed from the
    ''' underlying table show through as soon as they change.
    ''' </summary>
    Private dvwAttendeesAvailable As DataView

    ''' <summary>
    ''' Starts as Nothing until assigned, like the other String fields in this region.
    ''' </summary>
    Private strCategoriesFilterAddAll As String
    ''' <summary>
    ''' While Nothing, this string fails an Is Nothing test differently from an empty string, and
    ''' calling a member such as Length on it throws, though VB's = operator treats Nothing and ""
    ''' as equal.
    ''' </summary>
    Private strCategoriesFilterAvailable As String

    ''' <summary>
    ''' Starts as Nothing until a view is assigned, like the other DataView fields.
    ''' </summary>
    Private dvwRegistry As DataView
    ''' <summary>
    ''' Each DataView keeps its own RowFilter and Sort, so two views over one table can show
    ''' different rows without affecting each other.
    ''' </summary>
    Private dvwWebText As DataView

#End Region
End Class
