<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWebRequestsDates
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptWebRequestsDates))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnCount = 5
        Me.Detail.ColumnDirection = DataDynamics.ActiveReports.ColumnDirection.AcrossDown
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'txtDate
        '
        Me.txtDate.CanShrink = True
        Me.txtDate.DataField = "Date"
        Me.txtDate.DistinctField = Nothing
        Me.txtDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDate.Location = CType(resources.GetObject("txtDate.Location"), System.Drawing.PointF)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = Nothing
        Me.txtDate.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtDate.Text = "Date"
        '
        'rptWebRequestsDates
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.5!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
End Class
