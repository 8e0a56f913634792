<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSetupWorksheet_Details
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Report overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSetupWorksheet_Details))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtResourceDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtHighlight = New DataDynamics.ActiveReports.TextBox()
        Me.ghSOID = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtServeTypeDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOHeader = New DataDynamics.ActiveReports.TextBox()
        Me.txtCatType = New DataDynamics.ActiveReports.TextBox()
        Me.gfSOID = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCatType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtResourceDescription, Me.txtQuantity, Me.txtNotes, Me.txtHighlight})
        Me.Detail.Height = 0.3645833!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtResourceDescription
        '
        Me.txtResourceDescription.CanShrink = True
        Me.txtResourceDescription.DataField = "ResourceDescription"
        Me.txtResourceDescription.Height = 0.166!
        Me.txtResourceDescription.Left = 0.6249999!
        Me.txtResourceDescription.Name = "txtResourceDescription"
        Me.txtResourceDescription.Style = "font-size: 8pt"
        Me.txtResourceDescription.Text = "ResourceDescription"
        Me.txtResourceDescription.Top = 0.0!
        Me.txtResourceDescription.Width = 4.25!
        '
        'txtQuantity
        '
        Me.txtQuantity.CanShrink = True
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.166!
        Me.txtQuantity.Left = 0.2083333!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.OutputFormat = resources.GetString("txtQuantity.OutputFormat")
        Me.txtQuantity.Style = "font-size: 8pt; text-align: right"
        Me.txtQuantity.Text = "10000"
        Me.txtQuantity.Top = 0.0!
        Me.txtQuantity.Width = 0.375!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.166!
        Me.txtNotes.Left = 0.708!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.176!
        Me.txtNotes.Width = 5.375!
        '
        'txtHighlight
        '
        Me.txtHighlight.CanShrink = True
        Me.txtHighlight.DataField = "Highlight"
        Me.txtHighlight.Height = 0.166!
        Me.txtHighlight.Left = 0.06249984!
        Me.txtHighlight.Name = "txtHighlight"
        Me.txtHighlight.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.txtHighlight.Text = "*"
        Me.txtHighlight.Top = 0.0!
        Me.txtHighlight.Width = 0.1458335!
        '
        'ghSOID
        '
        Me.ghSOID.CanShrink = True
        Me.ghSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription, Me.txtServeTypeDescription, Me.txtSOStartTime, Me.txtSOEndTime, Me.txtSOHeader, Me.txtCatType})
        Me.ghSOID.DataField = "SOID"
        Me.ghSOID.Height = 0.40625!
        Me.ghSOID.KeepTogether = True
        Me.ghSOID.Name = "ghSOID"
        '
        'txtCategoryDescription
        '
        Me.txtCategoryDescription.CanShrink = True
        Me.txtCategoryDescription.DataField = "CategoryDescription"
        Me.txtCategoryDescription.Height = 0.1875!
        Me.txtCategoryDescription.Left = 0.0!
        Me.txtCategoryDescription.Name = "txtCategoryDescription"
        Me.txtCategoryDescription.Style = "font-size: 8pt"
        Me.txtCategoryDescription.Text = "CategoryDescription"
        Me.txtCategoryDescription.Top = 0.25!
        Me.txtCategoryDescription.Visible = False
        Me.txtCategoryDescription.Width = 1.0625!
        '
        'txtServeTypeDescription
        '
        Me.txtServeTypeDescription.CanShrink = True
        Me.txtServeTypeDescription.DataField = "ServeTypeDescription"
        Me.txtServeTypeDescription.Height = 0.1875!
        Me.txtServeTypeDescription.Left = 1.125!
        Me.txtServeTypeDescription.Name = "txtServeTypeDescription"
        Me.txtServeTypeDescription.Style = "font-size: 8pt"
        Me.txtServeTypeDescription.Text = "ServeTypeDescription"
        Me.txtServeTypeDescription.Top = 0.25!
        Me.txtServeTypeDescription.Visible = False
        Me.txtServeTypeDescription.Width = 2.625!
        '
        'txtSOStartTime
        '
        Me.txtSOStartTime.CanShrink = True
        Me.txtSOStartTime.DataField = "SOStartTime"
        Me.txtSOStartTime.Height = 0.1875!
        Me.txtSOStartTime.Left = 4.25!
        Me.txtSOStartTime.Name = "txtSOStartTime"
        Me.txtSOStartTime.Style = "font-size: 8pt"
        Me.txtSOStartTime.Text = "SOStartTime"
        Me.txtSOStartTime.Top = 0.25!
        Me.txtSOStartTime.Visible = False
        Me.txtSOStartTime.Width = 0.625!
        '
        'txtSOEndTime
        '
        Me.txtSOEndTime.CanShrink = True
        Me.txtSOEndTime.DataField = "SOEndTime"
        Me.txtSOEndTime.Height = 0.1875!
        Me.txtSOEndTime.Left = 5.0625!
        Me.txtSOEndTime.Name = "txtSOEndTime"
        Me.txtSOEndTime.Style = "font-size: 8pt"
        Me.txtSOEndTime.Text = "SOEndTime"
        Me.txtSOEndTime.Top = 0.25!
        Me.txtSOEndTime.Visible = False
        Me.txtSOEndTime.Width = 0.625!
        '
        'txtSOHeader
        '
        Me.txtSOHeader.Height = 0.1875!
        Me.txtSOHeader.Left = 0.0!
        Me.txtSOHeader.Name = "txtSOHeader"
        Me.txtSOHeader.Style = "font-size: 8pt; font-weight: bold"
        Me.txtSOHeader.Text = "SO Header"
        Me.txtSOHeader.Top = 0.0!
        Me.txtSOHeader.Width = 6.125!
        '
        'txtCatType
        '
        Me.txtCatType.CanShrink = True
        Me.txtCatType.DataField = "ResourceCategoryTypeCode"
        Me.txtCatType.Height = 0.1875!
        Me.txtCatType.Left = 5.791667!
        Me.txtCatType.Name = "txtCatType"
        Me.txtCatType.Style = "font-size: 8pt"
        Me.txtCatType.Text = "ResourceCategoryTypeCode"
        Me.txtCatType.Top = 0.25!
        Me.txtCatType.Visible = False
        Me.txtCatType.Width = 0.625!
        '
        'gfSOID
        '
        Me.gfSOID.Height = 0.0!
        Me.gfSOID.KeepTogether = True
        Me.gfSOID.Name = "gfSOID"
        '
        'rptSetupWorksheet_Details
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.447917!
        Me.Sections.Add(Me.ghSOID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfSOID)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" &
            "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCatType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ghSOID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfSOID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtResourceDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHighlight As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtServeTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOHeader As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCatType As DataDynamics.ActiveReports.TextBox
End Class
