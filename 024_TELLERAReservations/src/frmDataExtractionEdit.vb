Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports DevExpress.Utils
Imports System.Text.RegularExpressions.Regex
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.BaseGrid
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports TELLERA.Common.Controls

Partial Public Class frmDataExtractionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses. The
    ''' controls are created and assigned in InitializeComponent, so every one of these fields is
    ''' Nothing until that call has run.
    ''' </summary>
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabFields As System.Windows.Forms.TabPage
    Friend WithEvents tabFilter As System.Windows.Forms.TabPage
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabResults As System.Windows.Forms.TabPage
    Friend WithEvents cboFilterType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvResults As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnPreview As TELLERA.Common.Controls.Button
    Friend WithEvents btnMoveUp As TELLERA.Common.Controls.Button
    Friend WithEvents btnMoveDown As TELLERA.Common.Controls.Button
    Friend WithEvents lbl100Records As TELLERA.Common.Controls.Label
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView

#Region "Variable Declarations"

    ''' <summary>
    ''' At class level, Dim declares a Private field, the same as the Private fields below it.
    ''' </summary>
    Dim objAdvancedField As BrowseField

    Private blnResetingFields As Boolean
    Private blnResetColumns As Boolean

    'Used to hold the Text of the Filter Control on the first tab. 
    'You need to do this because sometimes the filter text cells can 
    'be the Edit Cursor OnFocus. In this situations, after the text 
    'is edited, when the cursor moves off the cell, remove the text, 
    'resize the column and then put the text back.
    Private strFirstColumnText As String

    ''' <summary>
    ''' Used to store the SearchID when dealing with new filters
    ''' </summary>
    ''' <remarks></remarks>
    Private intSearchID As Integer

    ''' <summary>
    ''' This field is declared without an initializer, so it is Nothing until it is assigned. Any
    ''' code that reads it before then gets a NullReferenceException.
    ''' </summary>
    Private dvwFields As DataView

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Each new instance of this window starts with NumberOfRecords at 100, whatever TELLERAObject
    ''' held before. DirectCast throws InvalidCastException if TELLERAObject is not a BrowseFilter.
    ''' </summary>
    Public Sub New(objDataExtractionFilter As BrowseFilter)
        ' Visual Basic requires the base constructor call to be the first statement, so the filter
        ' reaches the base form before InitializeComponent creates any control.
        MyBase.New(objDataExtractionFilter)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DirectCast(TELLERAObject, BrowseFilter).NumberOfRecords = 100
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose, never from the
        ' finalizer path. It can be Nothing when the designer added no components that need it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, whether disposing is True or False and whether or not
        ' components existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
