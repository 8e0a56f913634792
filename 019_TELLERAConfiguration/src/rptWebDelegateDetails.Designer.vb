<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWebDelegateDetails
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebDelegateDetails))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDelegateStatus = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelegateUserName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelegateEmailAddress = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtDelegateStatus,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtDelegateUserName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtDelegateEmailAddress,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDelegateStatus, Me.txtDelegateUserName, Me.txtDelegateEmailAddress})
        Me.Detail.Height = 0.2083334!
        Me.Detail.Name = "Detail"
        '
        'txtDelegateStatus
        '
        Me.txtDelegateStatus.DataField = "DelegateStatus"
        Me.txtDelegateStatus.Height = 0.188!
        Me.txtDelegateStatus.Left = 2.781!
        Me.txtDelegateStatus.Name = "txtDelegateStatus"
        Me.txtDelegateStatus.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDelegateStatus.Text = "DelegateStatus"
        Me.txtDelegateStatus.Top = 0!
        Me.txtDelegateStatus.Width = 0.918!
        '
        'txtDelegateUserName
        '
        Me.txtDelegateUserName.DataField = "DelegateUserName"
        Me.txtDelegateUserName.Height = 0.1875!
        Me.txtDelegateUserName.Left = 0!
        Me.txtDelegateUserName.Name = "txtDelegateUserName"
        Me.txtDelegateUserName.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDelegateUserName.Text = "DelegateUserName"
        Me.txtDelegateUserName.Top = 0!
        Me.txtDelegateUserName.Width = 1.188!
        '
        'txtDelegateEmailAddress
        '
        Me.txtDelegateEmailAddress.DataField = "DelegateEmailAddress"
        Me.txtDelegateEmailAddress.Height = 0.1875!
        Me.txtDelegateEmailAddress.Left = 1.239!
        Me.txtDelegateEmailAddress.Name = "txtDelegateEmailAddress"
        Me.txtDelegateEmailAddress.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDelegateEmailAddress.Text = "DelegateEmailAddress"
        Me.txtDelegateEmailAddress.Top = 0!
        Me.txtDelegateEmailAddress.Width = 1.49!
        '
        'rptWebDelegateDetails
        '
        Me.MasterReport = false
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 3.739583!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: "& _ 
                    "normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita"& _ 
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtDelegateStatus,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtDelegateUserName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtDelegateEmailAddress,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit

    End Sub
    Private WithEvents txtDelegateStatus As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDelegateUserName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDelegateEmailAddress As DataDynamics.ActiveReports.TextBox
End Class
