<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Class rptNotificationRulesUsers
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReports overrides dispose to clean up the component list. 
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptNotificationRulesUsers))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtUserName = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUserName})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtUserName
        '
        Me.txtUserName.DataField = "UserName"
        Me.txtUserName.DistinctField = Nothing
        Me.txtUserName.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtUserName.Location = CType(resources.GetObject("txtUserName.Location"), System.Drawing.PointF)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.OutputFormat = Nothing
        Me.txtUserName.Size = New System.Drawing.SizeF(4.5!, 0.1875!)
        Me.txtUserName.Text = "UserName"
        '
        'rptNotificationRulesUsers
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.510417!
        Me.Sections.Add(Me.Detail)

        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtUserName As DataDynamics.ActiveReports.TextBox
End Class
