<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptTimeBlockTemplateDays
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReports Start
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'ActiveReports End

    'ActiveReports Start
    'This method is required by the Framework Report Designer.
    'It can be modified using the Framework Report Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not Components Is Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    'NOTE: The following procedure is required by ActiveReports 
    'It can be modified using Framework Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTimeBlockTemplateDays))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDays = New DataDynamics.ActiveReports.TextBox
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtStartTime, Me.txtEndTime})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 0.0!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "font-size: 10pt; ddo-char-set: 1"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0.0!
        Me.txtDays.Width = 0.75!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 0.8125!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "font-size: 10pt; text-align: right; ddo-char-set: 1"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0.0!
        Me.txtStartTime.Width = 0.75!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 1.625!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "font-size: 10pt; text-align: right; ddo-char-set: 1"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0.0!
        Me.txtEndTime.Width = 0.75!
        '
        'rptTimeBlockTemplateDays
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 2.447917!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: nor" & _
                    "mal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    'ActiveReports End

End Class
