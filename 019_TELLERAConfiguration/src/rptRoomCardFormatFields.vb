''' <summary>
''' Defines a single-section report whose detail band prints one 8-point Arial row per record,
''' showing the Show, FieldName and Font columns side by side, with each box's position read from
''' the resource file.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptRoomCardFormatFields
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components can be Nothing, and managed parts are released only on an explicit Dispose.
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        ' The base Dispose runs whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptRoomCardFormatFields))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtShow = New DataDynamics.ActiveReports.TextBox()
        Me.txtFieldName = New DataDynamics.ActiveReports.TextBox()
        Me.txtFont = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtShow,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFieldName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFont,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'Detail
        '
        Me.Detail.CanShrink = true
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtShow, Me.txtFieldName, Me.txtFont})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'txtShow
        '
        Me.txtShow.CanShrink = true
        Me.txtShow.DataField = "Show"
        Me.txtShow.DistinctField = Nothing
        Me.txtShow.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtShow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtShow.Location = CType(resources.GetObject("txtShow.Location"),System.Drawing.PointF)
        Me.txtShow.Name = "txtShow"
        Me.txtShow.OutputFormat = Nothing
        Me.txtShow.Size = New System.Drawing.SizeF(0.5!, 0.166!)
        Me.txtShow.Text = "Show"
        '
        'txtFieldName
        '
        Me.txtFieldName.CanShrink = true
        Me.txtFieldName.DataField = "FieldName"
        Me.txtFieldName.DistinctField = Nothing
        Me.txtFieldName.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtFieldName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtFieldName.Location = CType(resources.GetObject("txtFieldName.Location"),System.Drawing.PointF)
        Me.txtFieldName.Name = "txtFieldName"
        Me.txtFieldName.Size = New System.Drawing.SizeF(1.438!, 0.166!)
        Me.txtFieldName.Text = "FieldName"
        '
        'txtFont
        '
        Me.txtFont.CanShrink = true
        Me.txtFont.DataField = "Font"
        Me.txtFont.DistinctField = Nothing
        Me.txtFont.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtFont.Location = CType(resources.GetObject("txtFont.Location"),System.Drawing.PointF)
        Me.txtFont.Name = "txtFont"
        Me.txtFont.Size = New System.Drawing.SizeF(3!, 0.166!)
        Me.txtFont.Text = "Font"
        '
        'rptRoomCardFormatFields
        '
        Me.PageSettings.DefaultPaperSize = false
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperName = ""
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 5.114583!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtShow,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFieldName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFont,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    ''' <summary>
    ''' Detail is the only section added to Sections, so the report has no header or footer band.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' Each text box binds through DataField to a source column named Show, FieldName or Font.
    ''' </summary>
    Friend WithEvents txtShow As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFieldName As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Box widths sum to 4.938 inches (0.5 + 1.438 + 3), under the 5.114583-inch print width.
    ''' </summary>
    Friend WithEvents txtFont As DataDynamics.ActiveReports.TextBox
End Class
