<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptCourseChanges_History
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Report overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCourseChanges_History))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        Me.txtChangedBy = New DataDynamics.ActiveReports.TextBox
        Me.txtField = New DataDynamics.ActiveReports.TextBox
        Me.txtOldValue = New DataDynamics.ActiveReports.TextBox
        Me.txtNewValue = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChangedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtChangedBy, Me.txtField, Me.txtOldValue, Me.txtNewValue})
        Me.Detail1.Height = 0.21875!
        Me.Detail1.Name = "Detail1"
        '
        'txtDate
        '
        Me.txtDate.DataField = "Date"
        Me.txtDate.Height = 0.1875!
        Me.txtDate.Left = 0.0!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-size: 8pt"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0.0!
        Me.txtDate.Width = 1.146!
        '
        'txtChangedBy
        '
        Me.txtChangedBy.DataField = "Changed By"
        Me.txtChangedBy.Height = 0.1875!
        Me.txtChangedBy.Left = 1.198!
        Me.txtChangedBy.Name = "txtChangedBy"
        Me.txtChangedBy.Style = "font-size: 8pt"
        Me.txtChangedBy.Text = "Changed By"
        Me.txtChangedBy.Top = 0.0!
        Me.txtChangedBy.Width = 0.875!
        '
        'txtField
        '
        Me.txtField.DataField = "Field"
        Me.txtField.Height = 0.1875!
        Me.txtField.Left = 2.125!
        Me.txtField.Name = "txtField"
        Me.txtField.Style = "font-size: 8pt"
        Me.txtField.Text = "Field"
        Me.txtField.Top = 0.0!
        Me.txtField.Width = 1.3125!
        '
        'txtOldValue
        '
        Me.txtOldValue.DataField = "Old Value"
        Me.txtOldValue.Height = 0.1875!
        Me.txtOldValue.Left = 3.5!
        Me.txtOldValue.Name = "txtOldValue"
        Me.txtOldValue.Style = "font-size: 8pt"
        Me.txtOldValue.Text = "Old Value"
        Me.txtOldValue.Top = 0.0!
        Me.txtOldValue.Width = 1.6875!
        '
        'txtNewValue
        '
        Me.txtNewValue.DataField = "New Value"
        Me.txtNewValue.Height = 0.1875!
        Me.txtNewValue.Left = 5.25!
        Me.txtNewValue.Name = "txtNewValue"
        Me.txtNewValue.Style = "font-size: 8pt"
        Me.txtNewValue.Text = "New Value"
        Me.txtNewValue.Top = 0.0!
        Me.txtNewValue.Width = 1.6875!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Line1})
        Me.GroupHeader1.Height = 0.25!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold"
        Me.Label1.Text = "Date"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 1.146!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.198!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold"
        Me.Label2.Text = "Changed By"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.875!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.125!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold"
        Me.Label3.Text = "Field"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 1.3125!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.5!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold"
        Me.Label4.Text = "Old Value"
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 1.6875!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold"
        Me.Label5.Text = "New Value"
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 1.6875!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.19375!
        Me.Line1.Width = 7.0!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 7.0!
        Me.Line1.Y1 = 0.19375!
        Me.Line1.Y2 = 0.19375!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rptCourseChanges_History
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.0!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" & _
                    "; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChangedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChangedBy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOldValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNewValue As DataDynamics.ActiveReports.TextBox
End Class
