Option Strict Off
Option Explicit On
''' <summary>
'''Summary description for rptFinalExamScheduleTemplateDays.
'''</summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptFinalExamScheduleTemplateDays
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()

        'This call is required by the Active Reports Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptFinalExamScheduleTemplateDays))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDays = New DataDynamics.ActiveReports.TextBox
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
        Me.txtFinalExamDayOfWeek = New DataDynamics.ActiveReports.TextBox
        Me.txtFinalExamStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtFinalExamEndTime = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinalExamDayOfWeek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinalExamStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinalExamEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtStartTime, Me.txtEndTime, Me.txtFinalExamDayOfWeek, Me.txtFinalExamStartTime, Me.txtFinalExamEndTime})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'txtDays
        '
        Me.txtDays.Border.BottomColor = System.Drawing.Color.Black
        Me.txtDays.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDays.Border.LeftColor = System.Drawing.Color.Black
        Me.txtDays.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDays.Border.RightColor = System.Drawing.Color.Black
        Me.txtDays.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDays.Border.TopColor = System.Drawing.Color.Black
        Me.txtDays.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 0.0!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "ddo-char-set: 1; font-size: 10pt; "
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0.0!
        Me.txtDays.Width = 0.75!
        '
        'txtStartTime
        '
        Me.txtStartTime.Border.BottomColor = System.Drawing.Color.Black
        Me.txtStartTime.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStartTime.Border.LeftColor = System.Drawing.Color.Black
        Me.txtStartTime.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStartTime.Border.RightColor = System.Drawing.Color.Black
        Me.txtStartTime.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStartTime.Border.TopColor = System.Drawing.Color.Black
        Me.txtStartTime.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 0.8125!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "ddo-char-set: 1; text-align: right; font-size: 10pt; "
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0.0!
        Me.txtStartTime.Width = 0.75!
        '
        'txtEndTime
        '
        Me.txtEndTime.Border.BottomColor = System.Drawing.Color.Black
        Me.txtEndTime.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEndTime.Border.LeftColor = System.Drawing.Color.Black
        Me.txtEndTime.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEndTime.Border.RightColor = System.Drawing.Color.Black
        Me.txtEndTime.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEndTime.Border.TopColor = System.Drawing.Color.Black
        Me.txtEndTime.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 1.625!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "ddo-char-set: 1; text-align: right; font-size: 10pt; "
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0.0!
        Me.txtEndTime.Width = 0.75!
        '
        'txtFinalExamDayOfWeek
        '
        Me.txtFinalExamDayOfWeek.Border.BottomColor = System.Drawing.Color.Black
        Me.txtFinalExamDayOfWeek.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamDayOfWeek.Border.LeftColor = System.Drawing.Color.Black
        Me.txtFinalExamDayOfWeek.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamDayOfWeek.Border.RightColor = System.Drawing.Color.Black
        Me.txtFinalExamDayOfWeek.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamDayOfWeek.Border.TopColor = System.Drawing.Color.Black
        Me.txtFinalExamDayOfWeek.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamDayOfWeek.DataField = "FinalExamDayOfWeek"
        Me.txtFinalExamDayOfWeek.Height = 0.1875!
        Me.txtFinalExamDayOfWeek.Left = 2.4375!
        Me.txtFinalExamDayOfWeek.Name = "txtFinalExamDayOfWeek"
        Me.txtFinalExamDayOfWeek.Style = "ddo-char-set: 1; text-align: center; font-size: 10pt; "
        Me.txtFinalExamDayOfWeek.Text = "FinalExamDayOfWeek"
        Me.txtFinalExamDayOfWeek.Top = 0.0!
        Me.txtFinalExamDayOfWeek.Width = 0.75!
        '
        'txtFinalExamStartTime
        '
        Me.txtFinalExamStartTime.Border.BottomColor = System.Drawing.Color.Black
        Me.txtFinalExamStartTime.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamStartTime.Border.LeftColor = System.Drawing.Color.Black
        Me.txtFinalExamStartTime.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamStartTime.Border.RightColor = System.Drawing.Color.Black
        Me.txtFinalExamStartTime.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamStartTime.Border.TopColor = System.Drawing.Color.Black
        Me.txtFinalExamStartTime.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamStartTime.DataField = "FinalExamStartTime"
        Me.txtFinalExamStartTime.Height = 0.1875!
        Me.txtFinalExamStartTime.Left = 3.25!
        Me.txtFinalExamStartTime.Name = "txtFinalExamStartTime"
        Me.txtFinalExamStartTime.Style = "ddo-char-set: 1; text-align: right; font-size: 10pt; "
        Me.txtFinalExamStartTime.Text = "FinalExamStartTime"
        Me.txtFinalExamStartTime.Top = 0.0!
        Me.txtFinalExamStartTime.Width = 0.75!
        '
        'txtFinalExamEndTime
        '
        Me.txtFinalExamEndTime.Border.BottomColor = System.Drawing.Color.Black
        Me.txtFinalExamEndTime.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamEndTime.Border.LeftColor = System.Drawing.Color.Black
        Me.txtFinalExamEndTime.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamEndTime.Border.RightColor = System.Drawing.Color.Black
        Me.txtFinalExamEndTime.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamEndTime.Border.TopColor = System.Drawing.Color.Black
        Me.txtFinalExamEndTime.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFinalExamEndTime.DataField = "FinalExamEndTime"
        Me.txtFinalExamEndTime.Height = 0.1875!
        Me.txtFinalExamEndTime.Left = 4.0625!
        Me.txtFinalExamEndTime.Name = "txtFinalExamEndTime"
        Me.txtFinalExamEndTime.Style = "ddo-char-set: 1; text-align: right; font-size: 10pt; "
        Me.txtFinalExamEndTime.Text = "FinalExamEndTime"
        Me.txtFinalExamEndTime.Top = 0.0!
        Me.txtFinalExamEndTime.Width = 0.75!
        '
        'rptFinalExamScheduleTemplateDays
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.854167!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-siz" & _
                    "e: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinalExamDayOfWeek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinalExamStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinalExamEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalExamDayOfWeek As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalExamStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalExamEndTime As DataDynamics.ActiveReports.TextBox
End Class
