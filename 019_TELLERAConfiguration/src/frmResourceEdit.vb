' Declares part of an editing form built around a Resource object. The constructor hands the
' resource to the base EditForm and then builds the controls. Dispose releases the component
' container before the base class cleans up. The rest declares private form-level state and the
' tab pages, inputs, grid, picker and image panels, each marked WithEvents so Handles clauses can
' bind to their events.
Imports TELLERA
Imports System.Windows.Forms
Imports TELLERA.SvcResources
Imports TELLERA.Resources
Imports TELLERA.SvcGeneral
Imports TELLERA.Common.Controls

Partial Public Class frmResourceEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Public Sub New(ByVal objResource As Resource)
        ' VB requires MyBase.New to be the first statement, so the base EditForm receives the
        ' resource before any control exists.
        MyBase.New(objResource)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Global Declarations"

    ''' <summary>
    ''' Private form-level fields, so their values last for the form's lifetime and are shared by
    ''' all of its methods.
    ''' </summary>
    Private dvwPricing As DataView
    Private dvwImages As DataView
    Private dvwProductionItems As DataView
    Private intImageCounter As Integer
    Private intPercent As Single
    Private blnUsePercent As Boolean
    Private intPricingColumn As Integer
    Private strFilter As String
    Private blnImageColumnIsString As Boolean

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are disposed only when disposing is True; on the finalizer path
        ' (False), managed objects must not be touched.
        If disposing Then
            ' The container may be Nothing, and calling Dispose on it would then throw a
            ' NullReferenceException.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs whatever the value of disposing, so EditForm and Form always release their own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend gives access anywhere in the assembly, and WithEvents lets Handles clauses attach to
    ''' each control's events.
    ''' </summary>
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents cboGrouping As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents cboAccount As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tabCalculations As System.Windows.Forms.TabPage
    Friend WithEvents txtQuantityAvailable As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkMaintainInventory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkOverrideDescription As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkAvailableOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblQuantityAvailable As TELLERA.Common.Controls.Label
    Friend WithEvents tabImages As System.Windows.Forms.TabPage
    Friend WithEvents opnImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabPricing As System.Windows.Forms.TabPage
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents lblAccount As TELLERA.Common.Controls.Label
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents pikCalculations As TELLERA.Common.Controls.Picker
    Friend WithEvents lblAlert As TELLERA.Common.Controls.Label
    Friend WithEvents txtAlert As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents dgvPricing As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlImage As System.Windows.Forms.Panel
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents pnlImageList As System.Windows.Forms.Panel

End Class
