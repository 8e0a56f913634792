<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptServiceOrderSchedule_UDFs
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptServiceOrderSchedule_UDFs))
		Me.Detail = New DataDynamics.ActiveReports.Detail()
		Me.txtValue = New DataDynamics.ActiveReports.TextBox()
		Me.txtField = New DataDynamics.ActiveReports.TextBox()
		CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtValue, Me.txtField})
		Me.Detail.Height = 0.2076389!
		Me.Detail.Name = "Detail"
		'
		'txtValue
		'
		Me.txtValue.CanShrink = True
		Me.txtValue.DataField = "Value"
		Me.txtValue.DistinctField = Nothing
		Me.txtValue.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtValue.Location = CType(resources.GetObject("txtValue.Location"), System.Drawing.PointF)
		Me.txtValue.Name = "txtValue"
		Me.txtValue.OutputFormat = Nothing
		Me.txtValue.Size = New System.Drawing.SizeF(4.3125!, 0.1875!)
		Me.txtValue.Text = "Value"
		'
		'txtField
		'
		Me.txtField.CanShrink = True
		Me.txtField.DataField = "Field"
		Me.txtField.DistinctField = Nothing
		Me.txtField.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
		Me.txtField.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtField.Location = CType(resources.GetObject("txtField.Location"), System.Drawing.PointF)
		Me.txtField.Name = "txtField"
		Me.txtField.OutputFormat = Nothing
		Me.txtField.Size = New System.Drawing.SizeF(1.6!, 0.188!)
		Me.txtField.Text = "Field"
		'
		'rptServiceOrderSchedule_UDFs
		'
		Me.PageSettings.PaperHeight = 11.0!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 6.010417!
		Me.Sections.Add(Me.Detail)
		CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtField, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Friend WithEvents txtValue As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField As DataDynamics.ActiveReports.TextBox
End Class
