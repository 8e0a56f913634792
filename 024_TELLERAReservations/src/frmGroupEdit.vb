' Declares the controls and private state of a group edit form and builds it from a Group object
' handed to the base EditForm. The constructor passes the group to the base before
' InitializeComponent creates the controls. Dispose releases the designer's component container
' before deferring to the base. The two filter strings split rows by their Selected check state.
Option Explicit On 

Imports TELLERA.Common.Data.DataSetUtilities
Imports System.ComponentModel
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Kernel.Utilities
Imports TELLERA.Reports
Imports System.Text.RegularExpressions
Partial Public Class frmGroupEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabCalculations As System.Windows.Forms.TabPage
    Friend WithEvents tabBilling As System.Windows.Forms.TabPage
    Friend WithEvents chkInternational As Common.Controls.CheckBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As Common.Controls.Label
    Friend WithEvents txtGroupName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As Common.Controls.Label
    Friend WithEvents txtURL As Common.Controls.RichTextBox
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents cboGroupType As Common.Controls.ComboBox
    Friend WithEvents lblGroupType As Common.Controls.Label
    Friend WithEvents chkDefineContacts As Common.Controls.CheckBox
    Friend WithEvents txtProximityCode As System.Windows.Forms.TextBox
    Friend WithEvents cboRatePlan As Common.Controls.ComboBox
    Friend WithEvents txtExternalReference As System.Windows.Forms.TextBox
    Friend WithEvents lblExternalReference As Common.Controls.Label
#Region "Controls for elements in tabWebUsers"
#End Region

#Region " Private Members "

    Private strFilterServiceTypes As String
    Private intGroupID As Integer
    Private blnInitializing As Boolean
    ''' <summary>
    ''' These are instance fields, so each open form keeps its own views and table and never shares
    ''' row filters with another form.
    ''' </summary>
    Private dvwBillingReferences As DataView

    Private dvwPONumbers As DataView
    Private dvwWebUsersAvailable As DataView
    Private dtbWebUsersSelected As DataTable
    Private dvwWebUsersSelected As DataView
    ''' <summary>
    ''' Concatenating the CheckState enum yields its numeric value, so this filter reads "Selected =
    ''' 0" and matches rows whose Selected column is unchecked.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & CheckState.Unchecked
    ''' <summary>
    ''' Likewise this reads "Selected = 1"; the two filters are exclusive, so a row with Selected 2
    ''' (Indeterminate) matches neither.
    ''' </summary>
    Private strFilterSelected As String = "Selected = " & CheckState.Checked


#End Region

#Region " Constructor "

    Public Sub New(ByVal objGroup As Group)

        ' VB requires the base constructor call to be the first statement, so the group reaches
        ' EditForm before any control exists.
        MyBase.New(objGroup)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, and the null check covers a
        ' container that was never created; the base call runs either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
