<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptNotificationRuleDetails
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Visual Component Designer
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Report Designer.  
    'do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptNotificationRuleDetails))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.ghBuildings = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBuildings = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblHeader = New DataDynamics.ActiveReports.Label()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.txtBuilding = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ghBuildings
        '
        Me.ghBuildings.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuilding})
        Me.ghBuildings.DataField = "Building"
        Me.ghBuildings.Height = 0.1979167!
        Me.ghBuildings.Name = "ghBuildings"
        Me.ghBuildings.Visible = False
        '
        'gfBuildings
        '
        Me.gfBuildings.Height = 0!
        Me.gfBuildings.Name = "gfBuildings"
        Me.gfBuildings.Visible = False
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
        'txtBuilding
        '
        Me.txtBuilding.DataField = "Building"
        Me.txtBuilding.DistinctField = Nothing
        Me.txtBuilding.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuilding.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBuilding.Location = CType(resources.GetObject("txtBuilding.Location"), System.Drawing.PointF)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.OutputFormat = Nothing
        Me.txtBuilding.Size = New System.Drawing.SizeF(7.4375!, 0.1875!)
        Me.txtBuilding.Text = "Building"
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
        'rptNotificationRuleDetails
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.489583!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.ghBuildings)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuildings)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghBuildings As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuildings As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuilding As DataDynamics.ActiveReports.TextBox
End Class
