''' <summary>
''' Lays out a report marked as not a master report that prints one line per data row, with
''' quantity, resource and notes side by side. A heading row with the Category field prints each
''' time Category changes. All layout is set in InitializeComponent, which the constructor runs.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptWebRequestsServices
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is Nothing when the designer adds none; skip it when called from the
        ' finalizer.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebRequestsServices))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.txtResource = New DataDynamics.ActiveReports.TextBox
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox
        Me.ghCategory = New DataDynamics.ActiveReports.GroupHeader
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox
        Me.gfCategory = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNotes, Me.txtResource, Me.txtQuantity})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 3.0!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.0!
        Me.txtNotes.Width = 1.396!
        '
        'txtResource
        '
        Me.txtResource.CanShrink = True
        Me.txtResource.DataField = "Resource"
        Me.txtResource.Height = 0.1875!
        Me.txtResource.Left = 0.9375!
        Me.txtResource.Name = "txtResource"
        Me.txtResource.Style = "font-weight: normal; font-size: 8pt"
        Me.txtResource.Text = "Resource"
        Me.txtResource.Top = 0.0!
        Me.txtResource.Width = 2.0!
        '
        'txtQuantity
        '
        Me.txtQuantity.CanShrink = True
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.1875!
        Me.txtQuantity.Left = 0.1875!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Style = "text-align: right; font-weight: normal; font-size: 8pt"
        Me.txtQuantity.Text = "Quantity"
        Me.txtQuantity.Top = 0.0!
        Me.txtQuantity.Width = 0.6875!
        '
        'ghCategory
        '
        Me.ghCategory.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategory})
        Me.ghCategory.DataField = "Category"
        Me.ghCategory.Height = 0.1979167!
        Me.ghCategory.Name = "ghCategory"
        '
        'txtCategory
        '
        Me.txtCategory.CanShrink = True
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.Height = 0.1875!
        Me.txtCategory.Left = 0.0!
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Style = "font-weight: normal; font-size: 8pt"
        Me.txtCategory.Text = "Category"
        Me.txtCategory.Top = 0.0!
        Me.txtCategory.Width = 3.0!
        '
        'gfCategory
        '
        Me.gfCategory.Height = 0.0!
        Me.gfCategory.Name = "gfCategory"
        '
        'rptWebRequestsServices
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.438!
        Me.Sections.Add(Me.ghCategory)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfCategory)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtResource As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A new group starts whenever Category changes, so rows must come sorted by Category or
    ''' headings repeat.
    ''' </summary>
    Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Zero height, so each group ends without adding space after its rows.
    ''' </summary>
    Friend WithEvents gfCategory As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' Placed leftmost and right-aligned, so the quantities line up just before the resource
    ''' column.
    ''' </summary>
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
End Class
