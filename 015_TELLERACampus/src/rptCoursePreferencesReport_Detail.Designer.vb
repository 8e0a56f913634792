<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptCoursePreferencesReport_Detail
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'ActiveReports 6 Designer support 
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer.
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCoursePreferencesReport_Detail))
		Me.Detail1 = New DataDynamics.ActiveReports.Detail
		Me.ghHeader = New DataDynamics.ActiveReports.GroupHeader
		Me.gfFooter = New DataDynamics.ActiveReports.GroupFooter
		Me.lblRequired = New DataDynamics.ActiveReports.Label
		Me.lblPreference = New DataDynamics.ActiveReports.Label
		Me.Label8 = New DataDynamics.ActiveReports.Label
		Me.Line5 = New DataDynamics.ActiveReports.Line
		Me.txtPreference = New DataDynamics.ActiveReports.TextBox
		Me.txtValue = New DataDynamics.ActiveReports.TextBox
		Me.txtRequired = New DataDynamics.ActiveReports.TextBox
		CType(Me.lblRequired,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblPreference,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label8,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtPreference,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtValue,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtRequired,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
		'
		'Detail1
		'
		Me.Detail1.ColumnSpacing = 0!
		Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPreference, Me.txtValue, Me.txtRequired})
		Me.Detail1.Height = 0.21875!
		Me.Detail1.Name = "Detail1"
		'
		'ghHeader
		'
		Me.ghHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblRequired, Me.lblPreference, Me.Label8, Me.Line5})
		Me.ghHeader.Height = 0.2083333!
		Me.ghHeader.Name = "ghHeader"
		'
		'gfFooter
		'
		Me.gfFooter.Height = 0!
		Me.gfFooter.Name = "gfFooter"
		'
		'lblRequired
		'
		Me.lblRequired.Border.BottomColor = System.Drawing.Color.Black
		Me.lblRequired.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblRequired.Border.LeftColor = System.Drawing.Color.Black
		Me.lblRequired.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblRequired.Border.RightColor = System.Drawing.Color.Black
		Me.lblRequired.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblRequired.Border.TopColor = System.Drawing.Color.Black
		Me.lblRequired.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblRequired.Height = 0.1875!
		Me.lblRequired.HyperLink = Nothing
		Me.lblRequired.Left = 4.6875!
		Me.lblRequired.Name = "lblRequired"
		Me.lblRequired.Style = "text-align: center; font-weight: bold; font-size: 8pt; "
		Me.lblRequired.Text = "Required"
		Me.lblRequired.Top = 0!
		Me.lblRequired.Width = 0.8125!
		'
		'lblPreference
		'
		Me.lblPreference.Border.BottomColor = System.Drawing.Color.Black
		Me.lblPreference.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPreference.Border.LeftColor = System.Drawing.Color.Black
		Me.lblPreference.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPreference.Border.RightColor = System.Drawing.Color.Black
		Me.lblPreference.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPreference.Border.TopColor = System.Drawing.Color.Black
		Me.lblPreference.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPreference.Height = 0.1875!
		Me.lblPreference.HyperLink = Nothing
		Me.lblPreference.Left = 0!
		Me.lblPreference.Name = "lblPreference"
		Me.lblPreference.Style = "font-weight: bold; font-size: 8pt; "
		Me.lblPreference.Text = "Preference"
		Me.lblPreference.Top = 0!
		Me.lblPreference.Width = 2.3125!
		'
		'Label8
		'
		Me.Label8.Border.BottomColor = System.Drawing.Color.Black
		Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Border.LeftColor = System.Drawing.Color.Black
		Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Border.RightColor = System.Drawing.Color.Black
		Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Border.TopColor = System.Drawing.Color.Black
		Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Height = 0.1875!
		Me.Label8.HyperLink = Nothing
		Me.Label8.Left = 2.375!
		Me.Label8.Name = "Label8"
		Me.Label8.Style = "font-weight: bold; font-size: 8pt; "
		Me.Label8.Text = "Value"
		Me.Label8.Top = 0!
		Me.Label8.Width = 2.25!
		'
		'Line5
		'
		Me.Line5.Border.BottomColor = System.Drawing.Color.Black
		Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.Border.LeftColor = System.Drawing.Color.Black
		Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.Border.RightColor = System.Drawing.Color.Black
		Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.Border.TopColor = System.Drawing.Color.Black
		Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.Height = 0!
		Me.Line5.Left = 0!
		Me.Line5.LineWeight = 1!
		Me.Line5.Name = "Line5"
		Me.Line5.Top = 0.1875!
		Me.Line5.Width = 5.5!
		Me.Line5.X1 = 0!
		Me.Line5.X2 = 5.5!
		Me.Line5.Y1 = 0.1875!
		Me.Line5.Y2 = 0.1875!
		'
		'txtPreference
		'
		Me.txtPreference.Border.BottomColor = System.Drawing.Color.Black
		Me.txtPreference.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPreference.Border.LeftColor = System.Drawing.Color.Black
		Me.txtPreference.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPreference.Border.RightColor = System.Drawing.Color.Black
		Me.txtPreference.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPreference.Border.TopColor = System.Drawing.Color.Black
		Me.txtPreference.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPreference.DataField = "Preference"
		Me.txtPreference.Height = 0.1875!
		Me.txtPreference.Left = 0!
		Me.txtPreference.Name = "txtPreference"
		Me.txtPreference.Style = "font-size: 8pt; "
		Me.txtPreference.Text = "Preference"
		Me.txtPreference.Top = 0!
		Me.txtPreference.Width = 2.3125!
		'
		'txtValue
		'
		Me.txtValue.Border.BottomColor = System.Drawing.Color.Black
		Me.txtValue.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtValue.Border.LeftColor = System.Drawing.Color.Black
		Me.txtValue.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtValue.Border.RightColor = System.Drawing.Color.Black
		Me.txtValue.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtValue.Border.TopColor = System.Drawing.Color.Black
		Me.txtValue.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtValue.DataField = "Value"
		Me.txtValue.Height = 0.1875!
		Me.txtValue.Left = 2.375!
		Me.txtValue.Name = "txtValue"
		Me.txtValue.Style = "font-size: 8pt; "
		Me.txtValue.Text = "Value"
		Me.txtValue.Top = 0!
		Me.txtValue.Width = 2.25!
		'
		'txtRequired
		'
		Me.txtRequired.Border.BottomColor = System.Drawing.Color.Black
		Me.txtRequired.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtRequired.Border.LeftColor = System.Drawing.Color.Black
		Me.txtRequired.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtRequired.Border.RightColor = System.Drawing.Color.Black
		Me.txtRequired.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtRequired.Border.TopColor = System.Drawing.Color.Black
		Me.txtRequired.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtRequired.DataField = "Required"
		Me.txtRequired.Height = 0.1875!
		Me.txtRequired.Left = 4.6875!
		Me.txtRequired.Name = "txtRequired"
		Me.txtRequired.Style = "text-align: center; font-size: 8pt; "
		Me.txtRequired.Text = "Required"
		Me.txtRequired.Top = 0!
		Me.txtRequired.Width = 0.8125!
		'
		'rptCoursePreferencesReport_Detail
		'
		Me.MasterReport = false
		Me.PageSettings.PaperHeight = 11!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 5.5!
		Me.Sections.Add(Me.ghHeader)
		Me.Sections.Add(Me.Detail1)
		Me.Sections.Add(Me.gfFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; "& _ 
			"font-size: 10pt; color: Black; ", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
		CType(Me.lblRequired,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblPreference,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtPreference,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtValue,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtRequired,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Friend WithEvents ghHeader As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfFooter As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblRequired As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPreference As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtPreference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRequired As DataDynamics.ActiveReports.TextBox
End Class
