<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptEventCalendarEvent

    'Visual Basic ActiveReport Designer (rptEventCalendarEvent.Designer.vb)
    '
#Region "ActiveReports Designer generated code"
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    Public Sub New()
        MyBase.New()

        'Required by the Active Reports Designer
        InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As System.Boolean)
        If disposing Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptEventCalendarEvent))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDayEvents = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtDayEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDayEvents})
        Me.Detail.Height = 0.2076389!
        Me.Detail.Name = "Detail"
        '
        'txtDayEvents
        '
        Me.txtDayEvents.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDayEvents.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDayEvents.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDayEvents.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDayEvents.CanShrink = True
        Me.txtDayEvents.DistinctField = Nothing
        Me.txtDayEvents.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.txtDayEvents.Location = CType(resources.GetObject("txtDayEvents.Location"), System.Drawing.PointF)
        Me.txtDayEvents.Name = "txtDayEvents"
        Me.txtDayEvents.OutputFormat = Nothing
        Me.txtDayEvents.Size = New System.Drawing.SizeF(1.306!, 0.1875!)
        Me.txtDayEvents.Text = "DisplayText"
        '
        'rptEventCalendarEvent
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 1.322917!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtDayEvents, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtDayEvents As DataDynamics.ActiveReports.TextBox
#End Region

End Class
