Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptBuildingHours
    Inherits DataDynamics.ActiveReports.ActiveReport
	
	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
		Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitlePlural & " Hours"
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	
	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
		Try
			lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	
	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
		Try
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	
	Private Sub rptBuildingHours_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
		Try
            txtOpenTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtCloseTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
			
			lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
			
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	
	Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
		Try
			If Common.Globals.Functions.Nz(Me.Fields("ClosedAllDay").Value, "") = "Yes" Then
				txtOpenTime.Visible = False
				txtCloseTime.Visible = False
			Else
				txtOpenTime.Visible = True
				txtCloseTime.Visible = True
			End If
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	
	Private strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Hours"
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
		'Add any initialization after the InitializeComponent() call.
		
	End Sub
	
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBuildingHours))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.ghBuildingID = New DataDynamics.ActiveReports.GroupHeader
		Me.gfBuildingID = New DataDynamics.ActiveReports.GroupFooter
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label
		Me.lblReportTitle = New DataDynamics.ActiveReports.Label
		Me.lblDate = New DataDynamics.ActiveReports.Label
		Me.txtOpen = New DataDynamics.ActiveReports.Label
		Me.lblCloseAllDay = New DataDynamics.ActiveReports.Label
		Me.lblCloseTime = New DataDynamics.ActiveReports.Label
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
		Me.Line1 = New DataDynamics.ActiveReports.Line
		Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox
		Me.txtDate = New DataDynamics.ActiveReports.TextBox
		Me.txtOpenTime = New DataDynamics.ActiveReports.TextBox
		Me.txtClosedAllDay = New DataDynamics.ActiveReports.TextBox
		Me.txtCloseTime = New DataDynamics.ActiveReports.TextBox
		Me.SubReport1 = New DataDynamics.ActiveReports.SubReport
		Me.Line3 = New DataDynamics.ActiveReports.Line
		Me.lblTELLERA = New DataDynamics.ActiveReports.Label
		Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
		Me.lblPages = New DataDynamics.ActiveReports.Label
		Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
		Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtOpen, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCloseAllDay, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCloseTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtOpenTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtClosedAllDay, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCloseTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblDate, Me.txtOpen, Me.lblCloseAllDay, Me.lblCloseTime, Me.txtReportComment, Me.Line1})
		Me.PageHeader.Height = 0.90625!
		Me.PageHeader.Name = "PageHeader"
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtOpenTime, Me.txtClosedAllDay, Me.txtCloseTime})
		Me.Detail.Height = 0.1979167!
		Me.Detail.Name = "Detail"
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
		Me.PageFooter.Height = 0.4375!
		Me.PageFooter.Name = "PageFooter"
		Me.ghBuildingID.CanShrink = True
		Me.ghBuildingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingDescription})
		Me.ghBuildingID.DataField = "BuildingID"
		Me.ghBuildingID.Height = 0.3534722!
		Me.ghBuildingID.Name = "ghBuildingID"
		Me.ghBuildingID.NewPage = DataDynamics.ActiveReports.NewPage.Before
		Me.gfBuildingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReport1})
		Me.gfBuildingID.Height = 0.08333334!
		Me.gfBuildingID.Name = "gfBuildingID"
		Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblCompanyName.HyperLink = Nothing
		Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Size = New System.Drawing.SizeF(4.75!, 0.25!)
		Me.lblCompanyName.Text = "Contoso Ltd."
		Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblReportTitle.HyperLink = Nothing
		Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
		Me.lblReportTitle.Name = "lblReportTitle"
		Me.lblReportTitle.Size = New System.Drawing.SizeF(2.4375!, 0.25!)
		Me.lblReportTitle.Text = "Building Hours"
		Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblDate.HyperLink = Nothing
		Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
		Me.lblDate.Name = "lblDate"
		Me.lblDate.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
		Me.lblDate.Text = "Date"
		Me.txtOpen.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.txtOpen.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtOpen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtOpen.HyperLink = Nothing
		Me.txtOpen.Location = CType(resources.GetObject("txtOpen.Location"), System.Drawing.PointF)
		Me.txtOpen.Name = "txtOpen"
		Me.txtOpen.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
		Me.txtOpen.Text = "Open"
		Me.txtOpen.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
		Me.lblCloseAllDay.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCloseAllDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblCloseAllDay.HyperLink = Nothing
		Me.lblCloseAllDay.Location = CType(resources.GetObject("lblCloseAllDay.Location"), System.Drawing.PointF)
		Me.lblCloseAllDay.Name = "lblCloseAllDay"
		Me.lblCloseAllDay.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
		Me.lblCloseAllDay.Text = "Closed All Day?"
		Me.lblCloseTime.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.lblCloseTime.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCloseTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblCloseTime.HyperLink = Nothing
		Me.lblCloseTime.Location = CType(resources.GetObject("lblCloseTime.Location"), System.Drawing.PointF)
		Me.lblCloseTime.Name = "lblCloseTime"
		Me.lblCloseTime.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
		Me.lblCloseTime.Text = "Close"
		Me.lblCloseTime.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
		Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtReportComment.DistinctField = Nothing
		Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtReportComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"), System.Drawing.PointF)
		Me.txtReportComment.Name = "txtReportComment"
		Me.txtReportComment.OutputFormat = Nothing
		Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
		Me.txtReportComment.Text = "ReportComment"
		Me.Line1.LineWeight = 1.0!
		Me.Line1.Name = "Line1"
		Me.Line1.X1 = 0.0625!
		Me.Line1.X2 = 7.4375!
		Me.Line1.Y1 = 0.875!
		Me.Line1.Y2 = 0.875!
		Me.txtBuildingDescription.CanShrink = True
		Me.txtBuildingDescription.DataField = "BuildingDescription"
		Me.txtBuildingDescription.DistinctField = Nothing
		Me.txtBuildingDescription.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtBuildingDescription.Location = CType(resources.GetObject("txtBuildingDescription.Location"), System.Drawing.PointF)
		Me.txtBuildingDescription.Name = "txtBuildingDescription"
		Me.txtBuildingDescription.OutputFormat = Nothing
		Me.txtBuildingDescription.Size = New System.Drawing.SizeF(3.375!, 0.25!)
		Me.txtBuildingDescription.Text = "BuildingDescription"
		Me.txtDate.DataField = "Date"
		Me.txtDate.DistinctField = Nothing
		Me.txtDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtDate.Location = CType(resources.GetObject("txtDate.Location"), System.Drawing.PointF)
		Me.txtDate.Name = "txtDate"
		Me.txtDate.OutputFormat = "M/d/yyyy"
		Me.txtDate.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
		Me.txtDate.Text = "Date"
		Me.txtOpenTime.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.txtOpenTime.DataField = "OpenTime"
		Me.txtOpenTime.DistinctField = Nothing
		Me.txtOpenTime.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtOpenTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtOpenTime.Location = CType(resources.GetObject("txtOpenTime.Location"), System.Drawing.PointF)
		Me.txtOpenTime.Name = "txtOpenTime"
		Me.txtOpenTime.OutputFormat = "h:mm"
		Me.txtOpenTime.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
		Me.txtOpenTime.Text = "OpenTime"
		Me.txtClosedAllDay.DataField = "ClosedAllDay"
		Me.txtClosedAllDay.DistinctField = Nothing
		Me.txtClosedAllDay.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtClosedAllDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtClosedAllDay.Location = CType(resources.GetObject("txtClosedAllDay.Location"), System.Drawing.PointF)
		Me.txtClosedAllDay.Name = "txtClosedAllDay"
		Me.txtClosedAllDay.OutputFormat = Nothing
		Me.txtClosedAllDay.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
		Me.txtClosedAllDay.Text = "ClosedAllDay"
		Me.txtCloseTime.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.txtCloseTime.DataField = "CloseTime"
		Me.txtCloseTime.DistinctField = Nothing
		Me.txtCloseTime.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCloseTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtCloseTime.Location = CType(resources.GetObject("txtCloseTime.Location"), System.Drawing.PointF)
		Me.txtCloseTime.Name = "txtCloseTime"
		Me.txtCloseTime.OutputFormat = "h:mm"
		Me.txtCloseTime.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
		Me.txtCloseTime.Text = "CloseTime"
		Me.SubReport1.CloseBorder = False
		Me.SubReport1.Location = CType(resources.GetObject("SubReport1.Location"), System.Drawing.PointF)
		Me.SubReport1.Name = "SubReport1"
		Me.SubReport1.Report = Nothing
		Me.SubReport1.ReportName = ""
		Me.SubReport1.Size = New System.Drawing.SizeF(4.6875!, 0.25!)
		Me.Line3.LineWeight = 1.0!
		Me.Line3.Name = "Line3"
		Me.Line3.X1 = 0.0625!
		Me.Line3.X2 = 7.4375!
		Me.Line3.Y1 = 0.125!
		Me.Line3.Y2 = 0.125!
		Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblTELLERA.HyperLink = Nothing
		Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
		Me.lblTELLERA.Name = "lblTELLERA"
		Me.lblTELLERA.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
		Me.lblTELLERA.Text = "TELLERA Enterprise"
		Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblReportFooterDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblReportFooterDate.HyperLink = Nothing
		Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
		Me.lblReportFooterDate.Name = "lblReportFooterDate"
		Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
		Me.lblReportFooterDate.Text = ""
		Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblPages.HyperLink = Nothing
		Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
		Me.lblPages.Name = "lblPages"
		Me.lblPages.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
		Me.lblPages.Text = "Page"
		Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtPageNumber.DistinctField = Nothing
		Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPageNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"), System.Drawing.PointF)
		Me.txtPageNumber.Name = "txtPageNumber"
		Me.txtPageNumber.OutputFormat = Nothing
		Me.txtPageNumber.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
		Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
		Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
		Me.txtPageNumber.Text = "#"
		Me.txtPageNumber.Visible = False
		Me.txtNumberOfPages.DistinctField = Nothing
		Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNumberOfPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"), System.Drawing.PointF)
		Me.txtNumberOfPages.Name = "txtNumberOfPages"
		Me.txtNumberOfPages.OutputFormat = Nothing
		Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
		Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
		Me.txtNumberOfPages.Text = "##"
		Me.txtNumberOfPages.Visible = False
		Me.PageSettings.Margins.Bottom = 0.15!
		Me.PageSettings.Margins.Left = 0.5!
		Me.PageSettings.Margins.Right = 0.4!
		Me.PageSettings.Margins.Top = 0.2!
		Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
		Me.PageSettings.PaperHeight = 11.0!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 7.5!
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.ghBuildingID)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.gfBuildingID)
		Me.Sections.Add(Me.PageFooter)
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtOpen, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblCloseAllDay, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblCloseTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtOpenTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtClosedAllDay, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCloseTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
    Friend WithEvents ghBuildingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuildingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtOpen As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCloseAllDay As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCloseTime As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOpenTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClosedAllDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCloseTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SubReport1 As DataDynamics.ActiveReports.SubReport
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

End Class
