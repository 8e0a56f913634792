<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptCategories
	Inherits DataDynamics.ActiveReports.ActiveReport

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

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
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCategories))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblColumn = New DataDynamics.ActiveReports.Label()
        Me.lblType = New DataDynamics.ActiveReports.Label()
        Me.lblCalculation = New DataDynamics.ActiveReports.Label()
        Me.lblPrintSeq = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtType = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrintSequence = New DataDynamics.ActiveReports.TextBox()
        Me.subCalculations = New DataDynamics.ActiveReports.SubReport()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblColumn,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblType,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblCalculation,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblPrintSeq,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtType,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPrintSequence,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblColumn, Me.lblType, Me.lblCalculation, Me.lblPrintSeq, Me.Line1})
        Me.PageHeader.Height = 0.7694445!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtType, Me.txtPrintSequence, Me.subCalculations})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"),System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(4.75!, 0.25!)
        Me.lblCompanyName.Text = "SelvaLin and Associates, Inc."
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"),System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(3.4375!, 0.25!)
        Me.lblReportTitle.Text = "Categories"
        '
        'lblColumn
        '
        Me.lblColumn.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblColumn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblColumn.HyperLink = Nothing
        Me.lblColumn.Location = CType(resources.GetObject("lblColumn.Location"),System.Drawing.PointF)
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblColumn.Text = "Category"
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblType.HyperLink = Nothing
        Me.lblType.Location = CType(resources.GetObject("lblType.Location"),System.Drawing.PointF)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.SizeF(1.6875!, 0.1875!)
        Me.lblType.Text = "Type"
        '
        'lblCalculation
        '
        Me.lblCalculation.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblCalculation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCalculation.HyperLink = Nothing
        Me.lblCalculation.Location = CType(resources.GetObject("lblCalculation.Location"),System.Drawing.PointF)
        Me.lblCalculation.Name = "lblCalculation"
        Me.lblCalculation.Size = New System.Drawing.SizeF(2.125!, 0.188!)
        Me.lblCalculation.Text = "Calculation"
        '
        'lblPrintSeq
        '
        Me.lblPrintSeq.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPrintSeq.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblPrintSeq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPrintSeq.HyperLink = Nothing
        Me.lblPrintSeq.Location = CType(resources.GetObject("lblPrintSeq.Location"),System.Drawing.PointF)
        Me.lblPrintSeq.Name = "lblPrintSeq"
        Me.lblPrintSeq.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.lblPrintSeq.Text = "Print Sequence"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 9.9375!
        Me.Line1.Y1 = 0.75!
        Me.Line1.Y2 = 0.75!
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.DistinctField = Nothing
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"),System.Drawing.PointF)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.OutputFormat = Nothing
        Me.txtDescription.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.txtDescription.Text = "Description"
        '
        'txtType
        '
        Me.txtType.DataField = "Type"
        Me.txtType.DistinctField = Nothing
        Me.txtType.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtType.Location = CType(resources.GetObject("txtType.Location"),System.Drawing.PointF)
        Me.txtType.Name = "txtType"
        Me.txtType.OutputFormat = Nothing
        Me.txtType.Size = New System.Drawing.SizeF(1.6875!, 0.188!)
        Me.txtType.Text = "Type"
        '
        'txtPrintSequence
        '
        Me.txtPrintSequence.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPrintSequence.DataField = "PrintSequence"
        Me.txtPrintSequence.DistinctField = Nothing
        Me.txtPrintSequence.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtPrintSequence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPrintSequence.Location = CType(resources.GetObject("txtPrintSequence.Location"),System.Drawing.PointF)
        Me.txtPrintSequence.Name = "txtPrintSequence"
        Me.txtPrintSequence.OutputFormat = "0"
        Me.txtPrintSequence.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtPrintSequence.Text = "PrintSequence"
        '
        'subCalculations
        '
        Me.subCalculations.CloseBorder = False
        Me.subCalculations.Location = CType(resources.GetObject("subCalculations.Location"),System.Drawing.PointF)
        Me.subCalculations.Name = "subCalculations"
        Me.subCalculations.Report = Nothing
        Me.subCalculations.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        '
        'Line3
        '
        Me.Line3.LineWeight = 1!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 9.9375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"),System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(3.0!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"),System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"),System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPageNumber.DistinctField = Nothing
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"),System.Drawing.PointF)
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
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"),System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = False
        '
        'rptCategories
        '
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperName = ""
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 9.989583!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblColumn,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblType,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblCalculation,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblPrintSeq,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtType,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPrintSequence,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).EndInit

	End Sub

	Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
	Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
	Friend WithEvents lblType As DataDynamics.ActiveReports.Label
	Friend WithEvents lblCalculation As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPrintSeq As DataDynamics.ActiveReports.Label
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtType As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPrintSequence As DataDynamics.ActiveReports.TextBox
	Friend WithEvents subCalculations As DataDynamics.ActiveReports.SubReport
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
	Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
	Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
End Class
