<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptUDFs3
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()

        'This call is required by the Active Reports Designer.
        InitializeComponent()
    End Sub

    'ActiveReports overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose( disposing As Boolean )
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptUDFs3))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.txtField = New DataDynamics.ActiveReports.TextBox()
        Me.txtValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtID = New DataDynamics.ActiveReports.TextBox()
        Me.txtDateModified = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeleted = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateModified, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.CanShrink = True
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField, Me.txtValue, Me.txtID, Me.txtDateModified, Me.txtDeleted})
        Me.Detail1.Height = 0.2291666!
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'txtField
        '
        Me.txtField.DataField = "Field"
        Me.txtField.Height = 0.1875!
        Me.txtField.Left = 0!
        Me.txtField.Name = "txtField"
        Me.txtField.Style = "font-size: 8pt; font-weight: bold"
        Me.txtField.Text = "Field"
        Me.txtField.Top = 0!
        Me.txtField.Width = 2.052!
        '
        'txtValue
        '
        Me.txtValue.DataField = "Value"
        Me.txtValue.Height = 0.1875!
        Me.txtValue.Left = 2.125!
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Style = "font-size: 8pt"
        Me.txtValue.Text = "Value"
        Me.txtValue.Top = 0!
        Me.txtValue.Width = 1.948!
        '
        'txtID
        '
        Me.txtID.DataField = "ID"
        Me.txtID.Height = 0.1875!
        Me.txtID.Left = 3.604!
        Me.txtID.Name = "txtID"
        Me.txtID.Style = "color: Red; font-size: 8pt"
        Me.txtID.Text = "ID"
        Me.txtID.Top = 0!
        Me.txtID.Visible = False
        Me.txtID.Width = 0.469!
        '
        'txtDateModified
        '
        Me.txtDateModified.DataField = "DateModified"
        Me.txtDateModified.Height = 0.1875!
        Me.txtDateModified.Left = 3.073!
        Me.txtDateModified.Name = "txtDateModified"
        Me.txtDateModified.Style = "color: Red; font-size: 8pt"
        Me.txtDateModified.Text = "DateModified"
        Me.txtDateModified.Top = 0!
        Me.txtDateModified.Visible = False
        Me.txtDateModified.Width = 0.469!
        '
        'txtDeleted
        '
        Me.txtDeleted.DataField = "Deleted"
        Me.txtDeleted.Height = 0.1875!
        Me.txtDeleted.Left = 2.552!
        Me.txtDeleted.Name = "txtDeleted"
        Me.txtDeleted.Style = "color: Red; font-size: 8pt"
        Me.txtDeleted.Text = "Deleted"
        Me.txtDeleted.Top = 0!
        Me.txtDeleted.Visible = False
        Me.txtDeleted.Width = 0.469!
        '
        'rptUDFs3
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.104167!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-wei" & _
                    "ght: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style:" & _
                    " italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateModified, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents txtField As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtValue As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtID As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDateModified As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDeleted As DataDynamics.ActiveReports.TextBox
End Class
