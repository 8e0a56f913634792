Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.SqlDtos

Partial Public Class frmNotificationRuleWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are set in InitializeComponent. WithEvents lets handlers attach with Handles
    ''' clauses, so renaming a field means renaming it in InitializeComponent and in every Handles
    ''' clause that names it.
    ''' </summary>
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button

    Dim objCurrentNotificationRule As NotificationRule ' edited rule

    ''' <summary>
    ''' These views start as Nothing and are not assigned in the constructor. Code that runs before
    ''' they are set must not read them.
    ''' </summary>
    Dim dvwEmailAddresses As DataView ' Rule's Recipient Email Addresses
    Dim dvwResources As DataView ' Rule's Selected Resources/Departments
    Dim dvwCategoryStates As DataView 'Rule's Selected Service order field/category/state
    Dim dvwCategories As DataView 'Rule's Service order field/selected Category

    ''' <summary>
    ''' The concatenation yields "Selected = 0 AND Active &lt;&gt; 0", a DataView RowFilter
    ''' expression. Any view given this filter needs both a Selected and an Active column. The
    ''' available list shows only unselected states that are still active, so an inactive state that
    ''' is not selected is hidden from both lists.
    ''' </summary>
    Dim strFilterAvailable As String = "Selected = " & 0 & " AND Active <> 0" 'Filter catergory states dataviews show unselected/active states to user
    ''' <summary>
    ''' This yields "Selected = 1". Unlike the available filter it does not test Active, so a
    ''' selected state stays visible after it becomes inactive. A row with Selected = 0 and Active =
    ''' 0 matches neither filter.
    ''' </summary>
    Dim strFilterSelected As String = "Selected = " & 1 'Filter catergory states dataviews show selected states to user
    Dim strCategoriesFilter As String 'Filter for the service order categorires
    ''' <summary>
    ''' These labels are not declared WithEvents, so no Handles clause can refer to them. Any event
    ''' wiring for them has to go through AddHandler.
    ''' </summary>
    Dim lblOf, lblIn, lblWith, lblFrom, lblFor As System.Windows.Forms.Label

    Dim pnlActivePanel As System.Windows.Forms.Panel ' active panel

    ''' <summary>
    ''' Both lists are created with the form and start empty, so they are never Nothing after
    ''' construction.
    ''' </summary>
    Dim listOfResources As New List(Of Integer)
    Dim listOfStates As New List(Of Integer)

    Private orginalRowFilter As String = ""

    Const HeightPad As Integer = 10

    ''' <summary>
    ''' This starts as False, the Boolean default, until set elsewhere.
    ''' </summary>
    Dim blnLoaded As Boolean

    ' Blocks re-entry into rdoBookingInformation_CheckedChanged while it sets the radio buttons.
    Dim blnSettingInformationRadios As Boolean

    Public Sub New(objNotificationRule As NotificationRule)
        InitializeComponent()
        objCurrentNotificationRule = objNotificationRule
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the designer added no components, so it is checked before
        ' use. It is disposed only on an explicit Dispose, never from the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs in every case so the base form releases its own resources even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
