' Designer half of a partial edit form that inherits EditForm. It overrides disposal to release
' the designer's component container and declares the form's controls: labels, combo boxes, check
' boxes, a picker, two panels and a text box. It also declares private state: data views, tree
' node references, a user type and a flag. Because the controls are declared WithEvents, handlers
' elsewhere in the partial class can attach to them with Handles clauses.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.BusinessObjects
Imports TELLERA.Common.DbObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.LocalDataAccess
Imports TELLERA.Reservations
Imports System.ComponentModel
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Imports TELLERA.Common.BaseObjects.ToolBarButtonIDs
Imports TELLERA.Common.Constants.Constant
Imports TELLERA.Common.Constants.UserType_Specifics

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUserNavigatorEdit
    Inherits EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on the explicit-dispose path, not during finalization. It
        ' can be Nothing when no component needing a container was added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, whatever the check above found, so EditForm and Form still
        ' release their own resources, including the child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to any of these WithEvents fields detaches Handles-wired handlers
    ''' from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents Label25 As TELLERA.Common.Controls.Label
    Friend WithEvents Label28 As TELLERA.Common.Controls.Label
    Friend WithEvents lblAcademicDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboAcademicTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblAcademicTemplate As TELLERA.Common.Controls.Label
    Friend WithEvents cboAcademicType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label31 As TELLERA.Common.Controls.Label
    Friend WithEvents lblAcademicUnit As TELLERA.Common.Controls.Label
    Friend WithEvents cboAcademicUnit As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlNonTemplateEventProperties As System.Windows.Forms.Panel
    Friend WithEvents pnlAudit As System.Windows.Forms.Panel
    Friend WithEvents lblPickerDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomPickerDescription As TELLERA.Common.Controls.Label
    Friend WithEvents chkAdministrator As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pikPicker As TELLERA.Common.Controls.Picker
    Friend WithEvents cboDefaultReservationSourceID As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents txtExternalReference As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDisplayAuditTimesDefaultTimeZone As TELLERA.Common.Controls.CheckBox

    ''' <summary>
    ''' Each DataView is a filterable, sortable view over a DataTable rather than a separate table.
    ''' </summary>
    Private dvwCategories As DataView
    Private dvwProcesses As DataView
    Private dvwStatuses As DataView
    Private dvwBuildings As DataView
    Private dvwQueries As DataView
    Private treUser As TreeNode
    Private treEventProperties As TreeNode
    Private treAcademicProperties As TreeNode
    Private treEventCategories As TreeNode
    Private treEventProcesses As TreeNode
    Private treEventBuildingProcesses As TreeNode
    Private treEventRooms As TreeNode
    Private treEventStatuses As TreeNode
    Private treEventQueries As TreeNode
    Private treAcademicProcesses As TreeNode
    Private treSelectedNode As TreeNode
    Private intUserType As TELLERA.Common.Constants.UserType

    ''' <summary>
    ''' This flag starts as False, the default for a Visual Basic Boolean field, until code assigns
    ''' it.
    ''' </summary>
    Private blnRoomsFilled As Boolean
End Class
