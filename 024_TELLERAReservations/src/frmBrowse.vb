' Holds the Windows Forms browse window's declared controls and its private state: buttons,
' labels, grids on tab pages, time drop-downs and a context menu, plus ID, mode-flag and filter
' fields. The constructor calls InitializeComponent, which creates the controls and assigns them
' to these WithEvents fields. The state fields have no initializers apart from the two ArrayLists,
' so they start at their type defaults. The ResultsUpdated event lets other code react to result
' changes.
Imports System.Windows.Forms
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Outlook.Classes
Imports TELLERA.Configuration
Imports TELLERA.Common.CustomData
Imports System.ComponentModel
Imports System.Drawing.Color
Imports TELLERA.AppFacadeTranslator.Reservations
Imports TELLERA.Common.Data
Imports TELLERA.Client.Core
Imports TELLERA.Client.Core.Cache
Imports TELLERA.Client.Core.CacheMonitor
Imports TELLERA.Common.Data.Cache
Imports TELLERA.License
Imports TELLERA.Common.Security
Imports TELLERA.Reports.Browser
Imports DevExpress.LookAndFeel
Imports TELLERA.Client.Core.ClientData
Imports DevExpress.XtraPrinting
Imports TELLERA.Reports.Filter
Imports TELLERA.Reports.Reservation
Imports DevExpress.XtraPrinting.Control
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Common.Extensions
Imports TELLERA.Kernel.Extensions

Partial Public Class frmBrowse
    Inherits GenericForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The full namespace keeps these fields bound to the TELLERA control types rather than the
    ''' same-named Windows Forms types imported above. Because they are WithEvents, assigning a new
    ''' instance moves any Handles-clause handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' These entries are the Windows Forms MenuItem type, which is the type a
    ''' System.Windows.Forms.ContextMenu such as ctxOptions holds in its MenuItems collection,
    ''' unlike mnuOptions above.
    ''' </summary>
    Friend WithEvents mnuBookingStarts As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookingStartsOrEnds As System.Windows.Forms.MenuItem
    Friend WithEvents mnu100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu250 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu500 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnlimited As System.Windows.Forms.MenuItem
    Friend WithEvents lblMenuLine As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents tabAllFields As System.Windows.Forms.TabPage
    Friend WithEvents btnAddToFavorites As TELLERA.Common.Controls.Button
    Friend WithEvents dgvFields As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabFavorites As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveFavorite As TELLERA.Common.Controls.Button
    Friend WithEvents dgvFavorites As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabSavedFilters As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveSavedFilter As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSavedFilters As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' These four share one control type. Because they are WithEvents, each can be wired to its own
    ''' Handles-clause handlers independently.
    ''' </summary>
    Friend WithEvents timEndingTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timStartingTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timEndingTimeQuick As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timStartingTimeQuick As TELLERA.Common.Controls.TimeDropDown

    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False until some code assigns them, so a
    ''' zero ID here may mean only that nothing has been set yet.
    ''' </summary>
    Private intGroupID As Integer
    Private intContactID As Integer
    Private intRoomID As Integer
    Private intSearchID As Integer
    Private intNextSavedFilterID As Integer
    Private intResourceStatusID As Integer
    Private intScenarioID As Integer
    ''' <summary>
    ''' This is a second BrowseType field, kept apart from intBrowseType, so the two can hold
    ''' different values at the same time.
    ''' </summary>
    Private intPreviousBrowseType As BrowseType
    ''' <summary>
    ''' Protected, so subclasses of this form can read or replace the filter. It has no initializer
    ''' and is Nothing until assigned.
    ''' </summary>
    Protected objFilter As BrowseFilter
    Private blnSetFilterSimple As Boolean
    Private blnFilterAdvanced As Boolean
    Private blnResetingFields As Boolean
    Private blnCalendar As Boolean
    Private blnResetMonth As Boolean
    Private blnGetData As Boolean
    Private blnRetrieveAll As Boolean
    Private blnBillingMode As Boolean
    Private blnResetBookingStartsOrEnds As Boolean
    Private blnAcademicMode As Boolean
    Private blnInitializingCalendar As Boolean
    Private blnClosing As Boolean
    Private strHelpKeyword As String
    Private strScenario As String
    Private intBrowseType As BrowseType


    ' Favorite, SearchFilter and Fields Grid Views
    Private dvwFavoriteFields As DataView

    ' List of saved filters to be added/removed
    Private aobjSavedFiltersAdd As New ArrayList
    ''' <summary>
    ''' Both saved-filter lists are created with the form instance, so they start empty rather than
    ''' Nothing. ArrayList is untyped, so its items come back as Object and must be cast by whoever
    ''' reads them.
    ''' </summary>
    Private aintSavedFiltersRemove As New ArrayList


    ' Event for when the result set has been updated
    Public Event ResultsUpdated As ResultsUpdatedEventHandler

    ' Current Filter Mode

    ' Event for when the advanced filter has been updated

    Private blnSaveGridView As Boolean

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so any
    ''' constructor code that touches a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
