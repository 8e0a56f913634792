<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptDepartments
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list. 
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (Components Is Nothing) Then
            Components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: ActiveReports requires the Designer to run in a separate thread.  
    'Therefore, do not modify this code as it may be altered by the Designer 
    '(modifications that are made may be lost).
    'NOTE: The ActiveReports Designer requires System.ComponentModel.ComponentResourceManager
    'when saving changes to this procedure.  Do not modify this procedure!
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptDepartments))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.lblDepartment = New DataDynamics.ActiveReports.Label
        Me.lblPhone = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.txtDepartment = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoicePrefix = New DataDynamics.ActiveReports.TextBox
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox
        Me.txtFax = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox
        Me.txtCity = New DataDynamics.ActiveReports.TextBox
        Me.txtState = New DataDynamics.ActiveReports.TextBox
        Me.txtZipCode = New DataDynamics.ActiveReports.TextBox
        Me.txtCountry = New DataDynamics.ActiveReports.TextBox
        Me.txtNextInvoiceNo = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoiceSuffix = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoicePrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.lblDepartment, Me.lblPhone, Me.Label7, Me.Line1})
        Me.PageHeader.Height = 0.8631945!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDepartment, Me.txtInvoicePrefix, Me.txtPhone, Me.txtFax, Me.txtAddress1, Me.txtAddress2, Me.txtCity, Me.txtState, Me.txtZipCode, Me.txtCountry, Me.txtNextInvoiceNo, Me.txtInvoiceSuffix})
        Me.Detail.Height = 1.395833!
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
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(4.75!, 0.25!)
        Me.lblCompanyName.Text = "Contoso Services, Inc."
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(1.25!, 0.25!)
        Me.Label1.Text = "Departments"
        '
        'lblDepartment
        '
        Me.lblDepartment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepartment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDepartment.HyperLink = Nothing
        Me.lblDepartment.Location = CType(resources.GetObject("lblDepartment.Location"), System.Drawing.PointF)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.lblDepartment.Text = "Department"
        '
        'lblPhone
        '
        Me.lblPhone.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPhone.HyperLink = Nothing
        Me.lblPhone.Location = CType(resources.GetObject("lblPhone.Location"), System.Drawing.PointF)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.SizeF(1.3125!, 0.1875!)
        Me.lblPhone.Text = "Phone/Fax"
        Me.lblPhone.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.Label7.Text = "Next Invoice Number"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 7.4375!
        Me.Line1.Y1 = 0.8125!
        Me.Line1.Y2 = 0.8125!
        '
        'txtDepartment
        '
        Me.txtDepartment.DataField = "Department"
        Me.txtDepartment.DistinctField = Nothing
        Me.txtDepartment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepartment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDepartment.Location = CType(resources.GetObject("txtDepartment.Location"), System.Drawing.PointF)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.OutputFormat = Nothing
        Me.txtDepartment.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.txtDepartment.Text = "Department"
        '
        'txtInvoicePrefix
        '
        Me.txtInvoicePrefix.DataField = "InvoicePrefix"
        Me.txtInvoicePrefix.DistinctField = Nothing
        Me.txtInvoicePrefix.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoicePrefix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtInvoicePrefix.Location = CType(resources.GetObject("txtInvoicePrefix.Location"), System.Drawing.PointF)
        Me.txtInvoicePrefix.Name = "txtInvoicePrefix"
        Me.txtInvoicePrefix.OutputFormat = Nothing
        Me.txtInvoicePrefix.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        Me.txtInvoicePrefix.Text = "InvoicePrefix"
        '
        'txtPhone
        '
        Me.txtPhone.DataField = "Phone"
        Me.txtPhone.DistinctField = Nothing
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPhone.Location = CType(resources.GetObject("txtPhone.Location"), System.Drawing.PointF)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.OutputFormat = Nothing
        Me.txtPhone.Size = New System.Drawing.SizeF(1.3125!, 0.1875!)
        Me.txtPhone.Text = "Phone"
        '
        'txtFax
        '
        Me.txtFax.DataField = "Fax"
        Me.txtFax.DistinctField = Nothing
        Me.txtFax.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFax.Location = CType(resources.GetObject("txtFax.Location"), System.Drawing.PointF)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.OutputFormat = Nothing
        Me.txtFax.Size = New System.Drawing.SizeF(1.3125!, 0.1875!)
        Me.txtFax.Text = "Fax"
        '
        'txtAddress1
        '
        Me.txtAddress1.DataField = "Address1"
        Me.txtAddress1.DistinctField = Nothing
        Me.txtAddress1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAddress1.Location = CType(resources.GetObject("txtAddress1.Location"), System.Drawing.PointF)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.OutputFormat = Nothing
        Me.txtAddress1.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.txtAddress1.Text = "Address1"
        '
        'txtAddress2
        '
        Me.txtAddress2.DataField = "Address2"
        Me.txtAddress2.DistinctField = Nothing
        Me.txtAddress2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAddress2.Location = CType(resources.GetObject("txtAddress2.Location"), System.Drawing.PointF)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.OutputFormat = Nothing
        Me.txtAddress2.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.txtAddress2.Text = "Address2"
        '
        'txtCity
        '
        Me.txtCity.DataField = "City"
        Me.txtCity.DistinctField = Nothing
        Me.txtCity.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCity.Location = CType(resources.GetObject("txtCity.Location"), System.Drawing.PointF)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.OutputFormat = Nothing
        Me.txtCity.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.txtCity.Text = "City"
        '
        'txtState
        '
        Me.txtState.DataField = "State"
        Me.txtState.DistinctField = Nothing
        Me.txtState.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtState.Location = CType(resources.GetObject("txtState.Location"), System.Drawing.PointF)
        Me.txtState.Name = "txtState"
        Me.txtState.OutputFormat = Nothing
        Me.txtState.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.txtState.Text = "State"
        '
        'txtZipCode
        '
        Me.txtZipCode.DataField = "ZipCode"
        Me.txtZipCode.DistinctField = Nothing
        Me.txtZipCode.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtZipCode.Location = CType(resources.GetObject("txtZipCode.Location"), System.Drawing.PointF)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.OutputFormat = Nothing
        Me.txtZipCode.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.txtZipCode.Text = "ZipCode"
        '
        'txtCountry
        '
        Me.txtCountry.DataField = "Country"
        Me.txtCountry.DistinctField = Nothing
        Me.txtCountry.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCountry.Location = CType(resources.GetObject("txtCountry.Location"), System.Drawing.PointF)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.OutputFormat = Nothing
        Me.txtCountry.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.txtCountry.Text = "Country"
        '
        'txtNextInvoiceNo
        '
        Me.txtNextInvoiceNo.DataField = "NextInvoiceNo"
        Me.txtNextInvoiceNo.DistinctField = Nothing
        Me.txtNextInvoiceNo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNextInvoiceNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNextInvoiceNo.Location = CType(resources.GetObject("txtNextInvoiceNo.Location"), System.Drawing.PointF)
        Me.txtNextInvoiceNo.Name = "txtNextInvoiceNo"
        Me.txtNextInvoiceNo.OutputFormat = Nothing
        Me.txtNextInvoiceNo.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        Me.txtNextInvoiceNo.Text = "NextInvoiceNo"
        '
        'txtInvoiceSuffix
        '
        Me.txtInvoiceSuffix.DataField = "InvoiceSuffix"
        Me.txtInvoiceSuffix.DistinctField = Nothing
        Me.txtInvoiceSuffix.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceSuffix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtInvoiceSuffix.Location = CType(resources.GetObject("txtInvoiceSuffix.Location"), System.Drawing.PointF)
        Me.txtInvoiceSuffix.Name = "txtInvoiceSuffix"
        Me.txtInvoiceSuffix.OutputFormat = Nothing
        Me.txtInvoiceSuffix.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        Me.txtInvoiceSuffix.Text = "InvoiceSuffix"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.4375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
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
        '
        'txtNumberOfPages
        '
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
        '
        'rptDepartments
        '
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoicePrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDepartment As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPhone As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDepartment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoicePrefix As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtZipCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCountry As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNextInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceSuffix As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox

End Class
