<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptGroupsStatusExceptions
#Region "ActiveReports Designer generated code"
	Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReports overrides Dispose to clean up the component list.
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
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptGroupsStatusExceptions))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblGroups = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.lblEventCoordinator = New DataDynamics.ActiveReports.Label()
        Me.lblSalesperson = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtGroupPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox()
        Me.txtSalesperson = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSalesperson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesperson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblGroups, Me.lblGroup, Me.Label8, Me.lblEventCoordinator, Me.lblSalesperson, Me.Label13, Me.Line5})
        Me.PageHeader.Height = 0.6666667!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Contoso Venue Services"
        '
        'lblGroups
        '
        Me.lblGroups.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblGroups.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroups.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroups.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroups.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroups.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroups.HyperLink = Nothing
        Me.lblGroups.Location = CType(resources.GetObject("lblGroups.Location"), System.Drawing.PointF)
        Me.lblGroups.Name = "lblGroups"
        Me.lblGroups.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.lblGroups.Text = "Groups"
        '
        'lblGroup
        '
        Me.lblGroup.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(2.905555!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'Label8
        '
        Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(1.5625!, 0.1875!)
        Me.Label8.Text = "Phone"
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblEventCoordinator.HyperLink = Nothing
        Me.lblEventCoordinator.Location = CType(resources.GetObject("lblEventCoordinator.Location"), System.Drawing.PointF)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.lblEventCoordinator.Text = "Event Coordinator"
        '
        'lblSalesperson
        '
        Me.lblSalesperson.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSalesperson.HyperLink = Nothing
        Me.lblSalesperson.Location = CType(resources.GetObject("lblSalesperson.Location"), System.Drawing.PointF)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.lblSalesperson.Text = "Salesperson"
        '
        'Label13
        '
        Me.Label13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(1.305556!, 0.1875!)
        Me.Label13.Text = "Status"
        '
        'Line5
        '
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0.006944444!
        Me.Line5.X2 = 10.00694!
        Me.Line5.Y1 = 0.6249999!
        Me.Line5.Y2 = 0.6249999!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGroupPhone, Me.txtGroupName, Me.txtEventCoordinator, Me.txtSalesperson, Me.txtStatus})
        Me.Detail.Height = 0.2076389!
        Me.Detail.Name = "Detail"
        '
        'txtGroupPhone
        '
        Me.txtGroupPhone.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupPhone.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupPhone.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupPhone.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupPhone.DataField = "GroupPhone"
        Me.txtGroupPhone.DistinctField = Nothing
        Me.txtGroupPhone.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtGroupPhone.Location = CType(resources.GetObject("txtGroupPhone.Location"), System.Drawing.PointF)
        Me.txtGroupPhone.Name = "txtGroupPhone"
        Me.txtGroupPhone.OutputFormat = Nothing
        Me.txtGroupPhone.Size = New System.Drawing.SizeF(1.5625!, 0.1875!)
        Me.txtGroupPhone.Text = "GroupPhone"
        '
        'txtGroupName
        '
        Me.txtGroupName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(2.905555!, 0.1875!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.DistinctField = Nothing
        Me.txtEventCoordinator.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEventCoordinator.Location = CType(resources.GetObject("txtEventCoordinator.Location"), System.Drawing.PointF)
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.OutputFormat = Nothing
        Me.txtEventCoordinator.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.txtEventCoordinator.Text = "EventCoordinator"
        '
        'txtSalesperson
        '
        Me.txtSalesperson.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.DataField = "Salesperson"
        Me.txtSalesperson.DistinctField = Nothing
        Me.txtSalesperson.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtSalesperson.Location = CType(resources.GetObject("txtSalesperson.Location"), System.Drawing.PointF)
        Me.txtSalesperson.Name = "txtSalesperson"
        Me.txtSalesperson.OutputFormat = Nothing
        Me.txtSalesperson.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.txtSalesperson.Text = "Salesperson"
        '
        'txtStatus
        '
        Me.txtStatus.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.DistinctField = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.OutputFormat = Nothing
        Me.txtStatus.Size = New System.Drawing.SizeF(1.305556!, 0.1875!)
        Me.txtStatus.Text = "Status"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.40625!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPageNumber.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.DistinctField = Nothing
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"), System.Drawing.PointF)
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.OutputFormat = Nothing
        Me.txtPageNumber.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Visible = False
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"), System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = False
        '
        'rptGroupsStatusExceptions
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSalesperson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesperson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroups As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventCoordinator As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSalesperson As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGroupPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSalesperson As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
#End Region
End Class
