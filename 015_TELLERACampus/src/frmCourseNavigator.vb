' Declares the controls and private state of a course navigator form built on GenericForm, and
' releases the form's component container when the form is disposed. Option Strict On makes this
' class reject implicit narrowing conversions and late-bound calls at compile time. The Friend
' WithEvents fields let handlers attach to the grids, labels, buttons, tab pages and tab controls
' through Handles clauses. The private fields below start at their type defaults until other code
' assigns them.
Option Strict On

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports System.ComponentModel
Imports TELLERA.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCourseNavigator
    Inherits GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, where disposing is True; on
        ' the finalizer path it is left alone. The Nothing check covers a form whose container was
        ' never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base GenericForm cleanup runs on both paths, after the local container is released,
        ' so skipping the If block never skips base disposal.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one. Friend access lets code
    ''' anywhere in the same assembly reach them.
    ''' </summary>
    Friend WithEvents dgvCourseDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvPreferences As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblTerm As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCourse As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblEstimatedEnrollment As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents lblInstructor As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCourseEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseDatesEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnPreferenceClose As TELLERA.Common.Controls.Button
    Friend WithEvents lblLine As TELLERA.Common.Controls.Label
    Friend WithEvents splCourseDetails As SplitContainer
    Friend WithEvents btnSameRoomClose As TELLERA.Common.Controls.Button
    Friend WithEvents tabSameRoom As TabPage
    Friend WithEvents dgvSameRoom As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnFinalExamSettingsClose As TELLERA.Common.Controls.Button
    Friend WithEvents tabCommonExamRoom As TabPage
    Friend WithEvents btnOpenCommonExamRoom As TELLERA.Common.Controls.Button
    Friend WithEvents dgvCommonExamRoom As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabFinalExamSettings As TabPage
    Friend WithEvents dgvFinalExamSettings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabCrossListings As TabPage
    Friend WithEvents btnOpenCrossListing As TELLERA.Common.Controls.Button
    Friend WithEvents dgvCrossListings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblCreditHours As TELLERA.Common.Controls.Label
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCourseTitle As TELLERA.Common.Controls.Label
    Friend WithEvents Label32 As TELLERA.Common.Controls.Label
    Friend WithEvents btnNavigator As TELLERA.Common.Controls.Button
    Friend WithEvents tabUDFs As TabPage
    Friend WithEvents btnUDFNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnUDFDelete As TELLERA.Common.Controls.Button
    Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnUDFEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseDatesNew As TELLERA.Common.Controls.Button
    Friend WithEvents lblActualEnrollment As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents tabCourseHistory As TabPage
    Friend WithEvents btnViewCourseHistory As TELLERA.Common.Controls.Button
    Friend WithEvents dgvCourseHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabSharesSpace As TabPage
    Friend WithEvents btnOpenSharedSpace As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSharedSpace As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblUnit As TELLERA.Common.Controls.Label
    Friend WithEvents lblUnitLabel As TELLERA.Common.Controls.Label
    Friend WithEvents btnPastePreferences As TELLERA.Common.Controls.Button
    Friend WithEvents lblCRN As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCourseDatesRecordState As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseRecordState As TELLERA.Common.Controls.Button
    Friend WithEvents lblRecordState As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' Unlike the other tab-prefixed fields, which are TabPage, this one and tabCourseDatesItems
    ''' are TabControl, so code treating them as pages would not compile under Option Strict.
    ''' </summary>
    Friend WithEvents tabCourseDates As TabControl
    Friend WithEvents tabDates As TabPage
    Friend WithEvents tabInactiveDates As TabPage
    Friend WithEvents dgvInactiveCourseDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnHistoryView As TELLERA.Common.Controls.Button
    Friend WithEvents btnHistoryClose As TELLERA.Common.Controls.Button
    Friend WithEvents tabCourseDatesItems As TabControl
    Friend WithEvents tabPreferences As TabPage
    Friend WithEvents tabHistory As TabPage
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCopyPreferences As TELLERA.Common.Controls.Button

#Region " Private Member Variables "

    ''' <summary>
    ''' objCourse is Nothing until assigned, so any member access before assignment raises a
    ''' NullReferenceException.
    ''' </summary>
    Private objCourse As Course
    ''' <summary>
    ''' intCourseDatesID, intScenario and intCopyPreferencesCourseDatesID all start at 0 until set.
    ''' </summary>
    Private intCourseDatesID As Integer
    Private intScenario As Integer
    ''' <summary>
    ''' strScenario starts as Nothing, not as a string value, until code assigns it.
    ''' </summary>
    Private strScenario As String
    Private intCopyPreferencesCourseDatesID As Integer
    ''' <summary>
    ''' blnLoading starts as False, and nothing shown here changes it.
    ''' </summary>
    Private blnLoading As Boolean

#End Region

End Class
