' Releases the form's designer component container on disposal and declares the form's protected,
' event-bound controls: filter and results tabs, a filter grid, and two matching date-range
' control sets, one for the quick filter and one for the full filter.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Configuration
Imports TELLERA.Common.LocalData
Imports System.ComponentModel
Imports TELLERA.Common.Globals
Imports TELLERA.QueryRequestDtos

Partial Public Class frmBrowse
    Inherits GenericForm
    ''' <summary>
    ''' A managed dispose (disposing True) releases components first, and the base class disposal
    ''' runs last in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check skips the release when no container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Protected WithEvents lets forms deriving from frmBrowse reach these controls and handle
    ''' their events.
    ''' </summary>
    Protected WithEvents btnGetData As TELLERA.Common.Controls.Button
    Protected WithEvents tabFilter As System.Windows.Forms.TabPage
    Protected WithEvents tabFields As System.Windows.Forms.TabControl
    Protected WithEvents dgvFilter As TELLERA.Common.Controls.DataGridView
    Protected WithEvents tabResults As System.Windows.Forms.TabPage
    Protected WithEvents btnEdit As TELLERA.Common.Controls.Button
    Protected WithEvents tabBrowse As System.Windows.Forms.TabControl
    Protected WithEvents Label13 As TELLERA.Common.Controls.Label
    Protected WithEvents Label14 As TELLERA.Common.Controls.Label
    Protected WithEvents chkUseSpecificTimes As TELLERA.Common.Controls.CheckBox
    Protected WithEvents pnlTimes As System.Windows.Forms.Panel
    Protected WithEvents calDateEnd As TELLERA.Common.Controls.CalendarDropDown
    Protected WithEvents calDateStart As TELLERA.Common.Controls.CalendarDropDown
    Protected WithEvents Label3 As TELLERA.Common.Controls.Label
    Protected WithEvents Label2 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' The Quick controls repeat the time checkbox, panel and calendars above as a separate set for
    ''' the quick filter.
    ''' </summary>
    Protected WithEvents pnlTimesQuick As System.Windows.Forms.Panel
    Protected WithEvents chkUseSpecificTimesQuick As TELLERA.Common.Controls.CheckBox
    Protected WithEvents calDateEndQuick As TELLERA.Common.Controls.CalendarDropDown
    Protected WithEvents calDateStartQuick As TELLERA.Common.Controls.CalendarDropDown
    Protected WithEvents pnlQuickFilter As System.Windows.Forms.Panel
    Protected WithEvents pnlFilter As System.Windows.Forms.Panel
End Class
