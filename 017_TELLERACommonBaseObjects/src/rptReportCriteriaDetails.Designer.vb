<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptReportCriteriaDetails
Inherits DataDynamics.ActiveReports.ActiveReport

'ActiveReport overrides dispose to clean up the component list.
Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
        If Not (components Is Nothing) Then
            components.Dispose()
        End If
    End If
    MyBase.Dispose(disposing)
End Sub

'NOTE: The following procedure is required by the ActiveReports Designer
'It can be modified using the ActiveReports Designer.
'Do not modify it using the code editor.
Private WithEvents Detail As DataDynamics.ActiveReports.Detail
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptReportCriteriaDetails))
    Me.Detail = New DataDynamics.ActiveReports.Detail
    Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
    Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
    Me.lblHeader = New DataDynamics.ActiveReports.Label
    Me.Line4 = New DataDynamics.ActiveReports.Line
    Me.txtDescription = New DataDynamics.ActiveReports.TextBox
    CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'Detail
    '
    Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription})
    Me.Detail.Height = 0.1979167!
    Me.Detail.Name = "Detail"
    '
    'ReportHeader
    '
    Me.ReportHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeader, Me.Line4})
    Me.ReportHeader.Height = 0.3333333!
    Me.ReportHeader.Name = "ReportHeader"
    '
    'ReportFooter
    '
    Me.ReportFooter.Height = 0!
    Me.ReportFooter.Name = "ReportFooter"
    '
    'lblHeader
    '
    Me.lblHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
    Me.lblHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblHeader.HyperLink = Nothing
    Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
    Me.lblHeader.Name = "lblHeader"
    Me.lblHeader.Size = New System.Drawing.SizeF(7.4375!, 0.1875!)
    Me.lblHeader.Text = "Header"
    '
    'Line4
    '
    Me.Line4.LineWeight = 1.0!
    Me.Line4.Name = "Line4"
    Me.Line4.X1 = 0.0!
    Me.Line4.X2 = 7.5!
    Me.Line4.Y1 = 0.3125!
    Me.Line4.Y2 = 0.3125!
    '
    'txtDescription
    '
    Me.txtDescription.DataField = "Description"
    Me.txtDescription.DistinctField = Nothing
    Me.txtDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"), System.Drawing.PointF)
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.OutputFormat = Nothing
    Me.txtDescription.Size = New System.Drawing.SizeF(7.4375!, 0.1875!)
    Me.txtDescription.Text = "Description"
    '
    'rptReportCriteriaDetails
    '
    Me.PageSettings.PaperHeight = 11.0!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 7.489583!
    Me.Sections.Add(Me.ReportHeader)
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.ReportFooter)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bol" & _
                "d; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: b" & _
                "old; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bol" & _
                "d; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
    CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()

End Sub
Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
End Class
