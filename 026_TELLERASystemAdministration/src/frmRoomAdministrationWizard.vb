' Designer-generated partial definition of a wizard form built on GenericForm, declaring its
' controls and releasing them on disposal. Each option area pairs a panel and picker with radio
' buttons that choose between adding to the existing entries or keeping them. A separate
' add/remove choice and two fields for a filter string and wizard mode hold form-level state.
Imports System.ComponentModel
Imports TELLERA.Reservations
Imports TELLERA.Common
Imports TELLERA.Common.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmRoomAdministrationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rdoWebTemplatesAddTo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoViewsAddTo As TELLERA.Common.Controls.RadioButton
    ''' <summary>
    ''' No-show notification rules, domains, academic units and booking no-show notification rules
    ''' each get the same panel, picker, group box and AddTo/KeepExisting radio set.
    ''' </summary>
    Friend WithEvents pnlNoShowNotificationRules As Windows.Forms.Panel
    Friend WithEvents pikNoShowNotificationRules As Common.Controls.Picker
    Friend WithEvents gbNoShowNotificationRules As Windows.Forms.GroupBox
    Friend WithEvents rdoNoShowNotificationRulesAddTo As Common.Controls.RadioButton
    Friend WithEvents rdoNoShowNotificationRulesKeepExisting As Common.Controls.RadioButton
    Friend WithEvents pnlDomains As Windows.Forms.Panel
    Friend WithEvents pikDomains As Common.Controls.Picker
    Friend WithEvents gbDomains As Windows.Forms.GroupBox
    Friend WithEvents rdoDomainsAddTo As Common.Controls.RadioButton
    Friend WithEvents rdoDomainsKeepExisting As Common.Controls.RadioButton
    Friend WithEvents pnlAcademicUnits As Windows.Forms.Panel
    Friend WithEvents pikAcademicUnits As Common.Controls.Picker
    Friend WithEvents gbAcademicUnits As Windows.Forms.GroupBox
    Friend WithEvents rdoAcademicUnitsAddTo As Common.Controls.RadioButton
    Friend WithEvents rdoAcademicUnitsKeepExisting As Common.Controls.RadioButton
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    ''' <summary>
    ''' This add/remove pair is a separate top-level choice, distinct from the per-category
    ''' AddTo/KeepExisting pairs.
    ''' </summary>
    Friend WithEvents rdoRemove As Common.Controls.RadioButton
    Friend WithEvents rdoAdd As Common.Controls.RadioButton
    Friend WithEvents pnlNoShowNotificationRulesBookings As Windows.Forms.Panel
    Friend WithEvents pikNoShowNotificationRulesBookings As Common.Controls.Picker
    Friend WithEvents gbNoShowNotificationRulesBookings As Windows.Forms.GroupBox
    Friend WithEvents rdoNoShowNotificationRulesBookingsAddTo As Common.Controls.RadioButton
    Friend WithEvents rdoNoShowNotificationRulesBookingsKeepExisting As Common.Controls.RadioButton

#Region "Declarations"

    Private strFilter As String
    Private intMode As WizardMode

#End Region

    ''' <summary>
    ''' InitializeComponent creates the WithEvents controls, so it must run before any of them is
    ''' touched, or their references stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when called from a finalizer, where managed components must not
            ' be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base form release its resources even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
