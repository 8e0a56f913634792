Option Strict Off
Option Explicit On

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptCalendarFormatFields
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the Active Reports Designer
    'DO NOT MODIFY THIS CODE
    'Do not make changes to this code using the code editor.
    'Use the Active Reports Designer.
	Public Sub New()
		MyBase.New()
		'This call is required by the Active Reports Designer.
		InitializeComponent()
	End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not Components Is Nothing Then
                Components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCalendarFormatFields))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtFieldName = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtFieldName, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtFieldName})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'txtFieldName
        '
        Me.txtFieldName.CanShrink = True
        Me.txtFieldName.DataField = "FieldName"
        Me.txtFieldName.DistinctField = Nothing
        Me.txtFieldName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtFieldName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFieldName.Location = CType(resources.GetObject("txtFieldName.Location"), System.Drawing.PointF)
        Me.txtFieldName.Name = "txtFieldName"
        Me.txtFieldName.Size = New System.Drawing.SizeF(2.5!, 0.166!)
        Me.txtFieldName.Text = "FieldName"
        '
        'rptCalendarFormatFields
        '
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperName = ""
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 2.552083!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtFieldName, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents txtFieldName As DataDynamics.ActiveReports.TextBox
End Class
