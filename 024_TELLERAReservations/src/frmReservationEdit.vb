' Editing form for a single Reservation, built on the shared EditForm base class. The constructor
' passes the reservation to the base first and only then lets the designer create the controls.
' Dispose releases the designer's component container before the base form cleans up. The fields
' declare the tab pages, combo boxes and contact panels, along with private values for group,
' contact, bill-to and rate-plan data and a few Boolean flags.
Imports TELLERA.Common.Data
Imports TELLERA.Common.LocalData
Imports System.Net.Mail
Imports System.ComponentModel
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Common.Helpers
Imports TELLERA.Common.Globals
Imports TELLERA.Client.Core
Imports TELLERA.Kernel.Clients
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public Class frmReservationEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Sub New(objReservation As Reservation)
        ' The reservation goes to the base constructor before InitializeComponent, so the base
        ' form already has it when the controls are built.
        MyBase.New(objReservation)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True; on the finalizer path (False) they
        ' are left alone, and the Nothing check covers a designer that created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, after this form's own components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these designer controls through Handles clauses.
    ''' </summary>
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabBillingInformation As System.Windows.Forms.TabPage
    Friend WithEvents lblEventCoordinator As Common.Controls.Label
    Friend WithEvents cboEventCoordinator As Common.Controls.ComboBox
    Friend WithEvents cboReservationSource As Common.Controls.ComboBox
    Friend WithEvents Label32 As Common.Controls.Label
    Friend WithEvents cboEventType As Common.Controls.ComboBox
    Friend WithEvents chkVIPEvent As Common.Controls.CheckBox
    Friend WithEvents txtEventName As Common.Controls.RichTextBox
    Friend WithEvents Label19 As Common.Controls.Label
    ''' <summary>
    ''' Each contact panel groups that contact's email, fax and phone boxes.
    ''' </summary>
    Friend WithEvents pnlSecondContactInfo As System.Windows.Forms.Panel
    Friend WithEvents txtSecondContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As Common.Controls.Label
    Friend WithEvents txtSecondContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents pnlFirstContactInfo As System.Windows.Forms.Panel
    Friend WithEvents txtFirstContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As Common.Controls.Label
    Friend WithEvents txtFirstContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstContactPhone As System.Windows.Forms.TextBox

#Region " Private Variables "
    ''' <summary>
    ''' Group, bill-to group and rate plan are held here by their Integer identifiers.
    ''' </summary>
    Private intGroupID As Integer
    Private intBillToGroupID As Integer
    Private intRatePlanID As Integer
    Private strGroupPhone As String
    Private strGroupFax As String
    Private strGroupPhoneLabel As String
    Private strGroupFaxLabel As String
    Private strGroupEmailAddress As String
    Private strEventName As String
    Private strEventCoordinator As String
    Private strSalesperson As String
    Private strGroup As String
    Private strContact As String
    Private strContactPhone As String
    Private strContactEmailAddress As String
    Private strStatus As String
    Private strBillToGroup As String
    Private blnContactRequired As Boolean
    Private blnBillToContactRequired As Boolean
    Private blnCheckGroupStatusOnLeave As Boolean
    Private multipleVC As Boolean
    Private blnLoadingTemplates As Boolean
#End Region

    Private _GroupEmailAddress As String
    Private _WebUser As String
    Private _WebUserEmailAddress As String
End Class
