<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptServiceOrderForm_UDFs
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptServiceOrderForm_UDFs))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtField = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtValue, Me.txtField})
        Me.Detail.Height = 0.2076389!
        Me.Detail.Name = "Detail"
        '
        'txtValue
        '
        Me.txtValue.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtValue.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtValue.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtValue.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtValue.CanShrink = True
        Me.txtValue.DataField = "Value"
        Me.txtValue.DistinctField = Nothing
        Me.txtValue.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtValue.Location = CType(resources.GetObject("txtValue.Location"), System.Drawing.PointF)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.OutputFormat = Nothing
        Me.txtValue.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.txtValue.Text = "Value"
        '
        'txtField
        '
        Me.txtField.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtField.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtField.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtField.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtField.CanShrink = True
        Me.txtField.DataField = "Field"
        Me.txtField.DistinctField = Nothing
        Me.txtField.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtField.Location = CType(resources.GetObject("txtField.Location"), System.Drawing.PointF)
        Me.txtField.Name = "txtField"
        Me.txtField.OutputFormat = Nothing
        Me.txtField.Size = New System.Drawing.SizeF(1.875!, 0.1875!)
        Me.txtField.Text = "Field"
        '
        'rptServiceOrderForm_UDFs
        '
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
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
