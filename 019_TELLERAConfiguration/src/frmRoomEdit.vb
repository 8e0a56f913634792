' Partial definition of a room editing form built on the shared EditForm base: the constructor
' passes the Room to the base class before the designer builds the controls, and Dispose releases
' the designer's component container before the base cleanup runs. It declares the tab pages and
' labels the form shows, plus private data views, counters and flags held as per-instance state.
Imports TELLERA.Common.BaseObjects
Imports System.Drawing.Imaging
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Globals
Imports TELLERA.Common.TextConstants

Partial Public Class frmRoomEdit : Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabCalculations As System.Windows.Forms.TabPage
    Friend WithEvents tabComponents As System.Windows.Forms.TabPage
    Friend WithEvents tabFeatures As System.Windows.Forms.TabPage
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomCode As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomName As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label

    ''' <summary>
    ''' Each data view starts as Nothing, since the constructor assigns none of them.
    ''' </summary>
    Private dvwSetupTypes As DataView
    Private dvwPricing As DataView
    Private dvwAttachments As DataView
    Private dvwImages As DataView
    Private dvwDrawings As DataView
    Private dvwUDFs As DataView
    ''' <summary>
    ''' Flags start False and counters start at zero for every new form instance.
    ''' </summary>
    Private blnSkipComponentsCheck As Boolean
    Private intRoomClassification As Integer
    Private intAttachmentCounter As Integer
    Private intImageCounter As Integer
    Private intDrawingCounter As Integer
    Private intPercent As Single
    Private blnUsePercent As Boolean
    Private intPricingColumn As Integer
    Private intFeatureResourceID As Integer
    Private blnPricingSet As Boolean
    Private blnPricingChanged As Boolean
    Private intCurrencySymbolID As Integer
    Private intBuildingID As Integer
    Private blnImageColumnIsString As Boolean
    Private blnAttachmentColumnIsString As Boolean
    Private _Recovery As Boolean

    Public Sub New(ByVal objRoom As Room)
        ' The base constructor receives the room first, before any designer control exists.
        MyBase.New(objRoom)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is Nothing if the designer created no components; disposing is False
        ' during finalization, when managed objects must be left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
