<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptConfirmationDepartment
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()

        'This call is required by the Active Reports Designer
        InitializeComponent()
    End Sub

    'ActiveReports overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptConfirmationDepartment))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.txtDepartment = New DataDynamics.ActiveReports.TextBox
		Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox
		Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox
		Me.txtAddress3 = New DataDynamics.ActiveReports.TextBox
		Me.txtAddress4 = New DataDynamics.ActiveReports.TextBox
		Me.txtPhone = New DataDynamics.ActiveReports.TextBox
		Me.picLogoRight = New DataDynamics.ActiveReports.Picture
		Me.picLogoLeft = New DataDynamics.ActiveReports.Picture
		CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAddress3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAddress4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader
		'
		Me.PageHeader.Height = 0.01041667!
		Me.PageHeader.Name = "PageHeader"
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDepartment, Me.txtAddress1, Me.txtAddress2, Me.txtAddress3, Me.txtAddress4, Me.txtPhone, Me.picLogoRight, Me.picLogoLeft})
		Me.Detail.Height = 1.177083!
		Me.Detail.Name = "Detail"
		'
		'PageFooter
		'
		Me.PageFooter.Height = 0.05138889!
		Me.PageFooter.Name = "PageFooter"
		'
		'txtDepartment
		'
		Me.txtDepartment.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtDepartment.DataField = "Department"
		Me.txtDepartment.DistinctField = Nothing
		Me.txtDepartment.Font = New System.Drawing.Font("Arial", 12.0!)
		Me.txtDepartment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtDepartment.Location = CType(resources.GetObject("txtDepartment.Location"), System.Drawing.PointF)
		Me.txtDepartment.Name = "txtDepartment"
		Me.txtDepartment.OutputFormat = Nothing
		Me.txtDepartment.Size = New System.Drawing.SizeF(7.5!, 0.1875!)
		Me.txtDepartment.Text = "Department"
		'
		'txtAddress1
		'
		Me.txtAddress1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtAddress1.DataField = "Address1"
		Me.txtAddress1.DistinctField = Nothing
		Me.txtAddress1.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtAddress1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtAddress1.Location = CType(resources.GetObject("txtAddress1.Location"), System.Drawing.PointF)
		Me.txtAddress1.Name = "txtAddress1"
		Me.txtAddress1.OutputFormat = Nothing
		Me.txtAddress1.Size = New System.Drawing.SizeF(7.5!, 0.1979167!)
		Me.txtAddress1.Text = "Address1"
		'
		'txtAddress2
		'
		Me.txtAddress2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtAddress2.DataField = "Address2"
		Me.txtAddress2.DistinctField = Nothing
		Me.txtAddress2.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtAddress2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtAddress2.Location = CType(resources.GetObject("txtAddress2.Location"), System.Drawing.PointF)
		Me.txtAddress2.Name = "txtAddress2"
		Me.txtAddress2.OutputFormat = Nothing
		Me.txtAddress2.Size = New System.Drawing.SizeF(7.5!, 0.1979167!)
		Me.txtAddress2.Text = "Address2"
		'
		'txtAddress3
		'
		Me.txtAddress3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtAddress3.DataField = "Address3"
		Me.txtAddress3.DistinctField = Nothing
		Me.txtAddress3.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtAddress3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtAddress3.Location = CType(resources.GetObject("txtAddress3.Location"), System.Drawing.PointF)
		Me.txtAddress3.Name = "txtAddress3"
		Me.txtAddress3.OutputFormat = Nothing
		Me.txtAddress3.Size = New System.Drawing.SizeF(7.5!, 0.1979167!)
		Me.txtAddress3.Text = "Address3"
		'
		'txtAddress4
		'
		Me.txtAddress4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtAddress4.DataField = "Address4"
		Me.txtAddress4.DistinctField = Nothing
		Me.txtAddress4.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtAddress4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtAddress4.Location = CType(resources.GetObject("txtAddress4.Location"), System.Drawing.PointF)
		Me.txtAddress4.Name = "txtAddress4"
		Me.txtAddress4.OutputFormat = Nothing
		Me.txtAddress4.Size = New System.Drawing.SizeF(7.5!, 0.1979167!)
		Me.txtAddress4.Text = "Address4"
		'
		'txtPhone
		'
		Me.txtPhone.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtPhone.DataField = "Phone"
		Me.txtPhone.DistinctField = Nothing
		Me.txtPhone.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtPhone.Location = CType(resources.GetObject("txtPhone.Location"), System.Drawing.PointF)
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.OutputFormat = Nothing
		Me.txtPhone.Size = New System.Drawing.SizeF(7.5!, 0.1979167!)
		Me.txtPhone.Text = "Phone"
		'
		'picLogoRight
		'
		Me.picLogoRight.DataField = "Logo"
		Me.picLogoRight.Image = Nothing
		Me.picLogoRight.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.picLogoRight.LineWeight = 0.0!
		Me.picLogoRight.Location = CType(resources.GetObject("picLogoRight.Location"), System.Drawing.PointF)
		Me.picLogoRight.Name = "picLogoRight"
		Me.picLogoRight.Size = New System.Drawing.SizeF(1.4688!, 0.8333!)
		Me.picLogoRight.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
		Me.picLogoRight.Visible = False
		'
		'picLogoLeft
		'
		Me.picLogoLeft.DataField = "Logo"
		Me.picLogoLeft.Image = Nothing
		Me.picLogoLeft.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.picLogoLeft.LineWeight = 0.0!
		Me.picLogoLeft.Location = CType(resources.GetObject("picLogoLeft.Location"), System.Drawing.PointF)
		Me.picLogoLeft.Name = "picLogoLeft"
		Me.picLogoLeft.Size = New System.Drawing.SizeF(1.4688!, 0.8333!)
		Me.picLogoLeft.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
		Me.picLogoLeft.Visible = False
		'
		'rptConfirmationDepartment
		'
		Me.PageSettings.PaperHeight = 11.0!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 7.5!
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.PageFooter)
		CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAddress3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAddress4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
    Friend WithEvents txtDepartment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogoRight As DataDynamics.ActiveReports.Picture
    Friend WithEvents picLogoLeft As DataDynamics.ActiveReports.Picture
End Class
