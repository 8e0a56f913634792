' Declares the controls and private state of an edit form for a course-dates record, which
' inherits the editing behaviour of EditForm. The controls include day-of-week check boxes, start
' and end date and time pickers, and building, room and room-type preferences for up to three
' buildings and rooms. There are also grids for features and cross-listed dates, notes, and a
' final-exam tab with special-exam date, time and room settings. The shadowing TELLERAObject
' property re-types the base edited object as CourseDates. Dispose releases the designer's
' component container before the base class tears down the form.
Imports TELLERA.Reservations
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports System.Windows.Forms.DataGridViewCellStyle
Imports TELLERA.Common.Globals


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCourseDatesEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' The object this form edits, as the course dates it is.
    ''' </summary>
    Public Shadows ReadOnly Property TELLERAObject() As CourseDates
        Get
            ' CType throws InvalidCastException if the base object is neither a CourseDates nor a
            ' type derived from it, and it passes Nothing through as Nothing. Because the property
            ' shadows rather than overrides, code holding this form through an EditForm reference
            ' still gets the untyped base property.
            Return CType(MyBase.TELLERAObject, CourseDates)
        End Get
    End Property

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no non-visual components, hence the
        ' check. When disposing is False the call comes from finalization, so managed objects must
        ' not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, whether or not components existed, so the base form
        ' and its child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these WithEvents lets event handlers bind to them with Handles clauses.
    ''' Reassigning one of these fields moves the handlers to the new instance.
    ''' </summary>
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    ''' <summary>
    ''' This combo box is referred to by this exact identifier; any handler bound to it must use the
    ''' same name.
    ''' </summary>
    Friend WithEvents object_231b7d51_14bf_4cc3_82e8_8e91ad34b479 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The start and end times pair with the start and end dates below. The day check boxes above
    ''' select which weekdays the dates cover.
    ''' </summary>
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents pnlRoomType As System.Windows.Forms.Panel
    Friend WithEvents chkRoomTypeRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    ''' <summary>
    ''' The features grid sits inside the preferences area, alongside the building, room and
    ''' room-type panels.
    ''' </summary>
    Friend WithEvents dgvFeatures As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRoom As System.Windows.Forms.Panel
    Friend WithEvents cboRoom As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkRoomRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents pnlBuilding As System.Windows.Forms.Panel
    Friend WithEvents chkBuildingRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblBuilding1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents pnlPreferences As System.Windows.Forms.Panel
    Friend WithEvents pnlFeatures As System.Windows.Forms.Panel
    Friend WithEvents lblPreferences As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblOriginalRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblAssignedRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomsAvailable As TELLERA.Common.Controls.Label
    Friend WithEvents txtRoom As System.Windows.Forms.TextBox
    Friend WithEvents txtOriginalRoom As System.Windows.Forms.TextBox
    Friend WithEvents lblLoadFactor As TELLERA.Common.Controls.Label
    Friend WithEvents numLoadFactor As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents gbCrossListDates As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Cross-listed dates have their own grid inside gbCrossListDates, separate from the features
    ''' grid.
    ''' </summary>
    Friend WithEvents dgvCrossListDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboCourseType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents tabFinalExamSettings As System.Windows.Forms.TabPage
    Friend WithEvents chkFinalExamRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbFinalExamSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents numFinalExamLoadFactor As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtFinalExamRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblFinalExamRoom As TELLERA.Common.Controls.Label
    Friend WithEvents btnFinalExamSearchRoom As TELLERA.Common.Controls.SearchButton
    Friend WithEvents btnResetFinalExamRoom As TELLERA.Common.Controls.Button
    ''' <summary>
    ''' The special-exam date and the two special-exam times sit with chkSpecialExam and
    ''' gbSpecialExamSettings on the final-exam tab.
    ''' </summary>
    Friend WithEvents calSpecialExamDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents timSpecialExamStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timSpecialExamEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents chkSpecialExam As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbSpecialExamSettings As System.Windows.Forms.GroupBox
    Friend WithEvents btnChangeRoom As TELLERA.Common.Controls.SearchButton
    Friend WithEvents splCoursePreferences As System.Windows.Forms.SplitContainer
    Friend WithEvents txtFinalExamNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The first building uses BuildingComboBox, as do the second and third buildings declared
    ''' further down, while the room combo boxes use the plain ComboBox.
    ''' </summary>
    Friend WithEvents cboBuilding1 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents chkFinalExamRequireCurrentRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCommonExamRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlRoom3 As System.Windows.Forms.Panel
    Friend WithEvents cboRoom3 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoom3 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRoom2 As System.Windows.Forms.Panel
    Friend WithEvents cboRoom2 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoom2 As TELLERA.Common.Controls.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkIgnoreExcludedDates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnTimeBlocks As TELLERA.Common.Controls.Button
    Friend WithEvents gbRoomSettings As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These radio buttons choose among room-setting modes. WinForms keeps radio buttons that share
    ''' one parent container mutually exclusive.
    ''' </summary>
    Friend WithEvents rdoStandardPreferences As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoUseSISRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoSameRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoPublishInSISRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRoomNotRequired As TELLERA.Common.Controls.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' A WinForms Timer raises Tick on the UI thread and only once it is enabled, so its handler
    ''' can touch controls directly.
    ''' </summary>
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    Friend WithEvents chkRequiresDifferentRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbBuildings As System.Windows.Forms.GroupBox
    Friend WithEvents cboBuilding3 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents ComboBox1 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding2 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents ComboBox2 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding2 As TELLERA.Common.Controls.Label

    ''' <summary>
    ''' Each Integer ID field starts at 0 until something assigns it, so 0 is what code reading it
    ''' sees for a value never set.
    ''' </summary>
    Private intBuildingID As Integer
    Private intRoomID As Integer
    Private intRoomID2 As Integer
    Private intRoomID3 As Integer
    Private intRoomTypeID As Integer
    ''' <summary>
    ''' The assigned building and room are held apart from the preferred ones above. This lets the
    ''' form keep a preference and an actual assignment at the same time.
    ''' </summary>
    Private intAssignedBuildingID As Integer
    Private intAssignedRoomID As Integer
    ''' <summary>
    ''' The final-exam room has its own building and room IDs, separate from the regular meeting's.
    ''' </summary>
    Private intFinalExamBuildingID As Integer
    Private intFinalExamRoomID As Integer
    Private intScenarioID As Integer
    ''' <summary>
    ''' The same-room IDs are a further building and room pair, distinct from the preferred,
    ''' assigned and final-exam pairs.
    ''' </summary>
    Private intSameRoomID As Integer
    Private intSameRoomBuildingID As Integer
    ''' <summary>
    ''' strScenario starts as Nothing until assigned, not as an empty string, so string checks on it
    ''' must allow for Nothing.
    ''' </summary>
    Private strScenario As String
    ''' <summary>
    ''' blnLoaded starts as False when the form is constructed.
    ''' </summary>
    Private blnLoaded As Boolean

End Class
