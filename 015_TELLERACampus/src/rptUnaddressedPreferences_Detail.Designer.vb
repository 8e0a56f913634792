<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptUnaddressedPreferences_Detail
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        'This call is required by the ActiveReports Designer.
        InitializeComponent()

    End Sub

    'ActiveReports overrides the Dispose method to clean up the Components collection.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptUnaddressedPreferences_Detail))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.txtPreference = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtPreference, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPreference})
        Me.Detail1.Height = 0.1979167!
        Me.Detail1.Name = "Detail1"
        '
        'txtPreference
        '
        Me.txtPreference.DataField = "Preference"
        Me.txtPreference.DistinctField = Nothing
        Me.txtPreference.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPreference.Location = CType(resources.GetObject("txtPreference.Location"), System.Drawing.PointF)
        Me.txtPreference.Name = "txtPreference"
        Me.txtPreference.OutputFormat = Nothing
        Me.txtPreference.Size = New System.Drawing.SizeF(4.6875!, 0.1875!)
        Me.txtPreference.Text = "Preference"
        '
        'rptUnaddressedPreferences_Detail
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.697917!
        Me.Sections.Add(Me.Detail1)
        CType(Me.txtPreference, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtPreference As DataDynamics.ActiveReports.TextBox
End Class
