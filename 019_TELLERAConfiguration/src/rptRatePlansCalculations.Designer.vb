Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptRatePlansCalculations
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptRatePlansCalculations))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.lblCalc = New DataDynamics.ActiveReports.Label
        Me.txtCalculation = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalculation, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCalc, Me.txtCalculation})
        Me.Detail.Height = 0.21875!
        Me.Detail.Name = "Detail"
        '
        'lblCalc
        '
        Me.lblCalc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCalc.HyperLink = Nothing
        Me.lblCalc.Location = CType(resources.GetObject("lblCalc.Location"), System.Drawing.PointF)
        Me.lblCalc.Name = "lblCalc"
        Me.lblCalc.Size = New System.Drawing.SizeF(1.5!, 0.2!)
        Me.lblCalc.Text = "Calculations:"
        '
        'txtCalculation
        '
        Me.txtCalculation.DataField = "Description"
        Me.txtCalculation.DistinctField = Nothing
        Me.txtCalculation.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCalculation.Location = CType(resources.GetObject("txtCalculation.Location"), System.Drawing.PointF)
        Me.txtCalculation.Name = "txtCalculation"
        Me.txtCalculation.OutputFormat = Nothing
        Me.txtCalculation.Size = New System.Drawing.SizeF(2.0625!, 0.2!)
        Me.txtCalculation.Text = "CalcDesc"
        '
        'rptRatePlansCalculations
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.989583!
        Me.Sections.Add(Me.Detail)
        CType(Me.lblCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalculation, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents lblCalc As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCalculation As DataDynamics.ActiveReports.TextBox
End Class
