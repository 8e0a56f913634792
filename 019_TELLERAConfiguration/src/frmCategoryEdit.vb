' Windows Forms editor for a Category record, holding the tab pages, labels and text boxes for a
' description and for provider contact details such as name, address, phone, fax and email. The
' constructor passes the category to the shared EditForm base and then builds the controls, and
' Dispose releases the designer's component container before handing off to the base.
Imports TELLERA.Utilities
Imports TELLERA.DataAccess
Imports TELLERA.BusinessLogic
Imports TELLERA.BaseData
Imports TELLERA.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Services

Partial Public Class frmCategoryEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets other methods in the class handle their events with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabCalculations As System.Windows.Forms.TabPage
    Friend WithEvents tabBuildings As System.Windows.Forms.TabPage
    Friend WithEvents tabProvider As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtProviderName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label

#Region "Private Variables"
	Private strFilterServiceTypes As String
	Private strCategoryType As String
	Private dvwStates As DataView
	Private blnSkipStatesCheck As Boolean
	Private blnProcessingStates As Boolean
	Private blnDisplaying As Boolean
	Private intDefaultValue As Integer
	Private intStateCounter As Integer
	Private blnInitializeStatesTab As Boolean
	Private strCurrentState As String
#End Region

#Region "Constructors"

	''' <summary>
	''' VB requires MyBase.New to be the first statement, so the EditForm base receives the category
	''' before InitializeComponent creates the controls. The argument is passed on by reference.
	''' </summary>
	Public Sub New(ByRef objCategory As Category)
		MyBase.New(objCategory)
		'This call is required by the Windows Form Designer.
		InitializeComponent()


    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so nothing is disposed when components was never created. When
        ' disposing is False, the call comes from finalization and the managed container is left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the EditForm base always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
