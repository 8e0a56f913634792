<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Public Class rptRoomComboComponents
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.Components Is Nothing) Then
                Me.Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptRoomComboComponents))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.ghComponents = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfComponents = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblComponents = New DataDynamics.ActiveReports.Label()
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoomDescription})
        Me.Detail.Height = 0.1763889!
        Me.Detail.Name = "Detail"
        '
        'ghComponents
        '
        Me.ghComponents.CanShrink = True
        Me.ghComponents.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblComponents})
        Me.ghComponents.Height = 0.25!
        Me.ghComponents.Name = "ghComponents"
        '
        'gfComponents
        '
        Me.gfComponents.Height = 0!
        Me.gfComponents.Name = "gfComponents"
        '
        'lblComponents
        '
        Me.lblComponents.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComponents.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblComponents.HyperLink = Nothing
        Me.lblComponents.Location = CType(resources.GetObject("lblComponents.Location"), System.Drawing.PointF)
        Me.lblComponents.Name = "lblComponents"
        Me.lblComponents.Size = New System.Drawing.SizeF(2.5!, 0.188!)
        Me.lblComponents.Text = "Components"
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.DistinctField = Nothing
        Me.txtRoomDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoomDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtRoomDescription.Location = CType(resources.GetObject("txtRoomDescription.Location"), System.Drawing.PointF)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.OutputFormat = Nothing
        Me.txtRoomDescription.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.txtRoomDescription.Text = "RoomDescription"
        '
        'rptRoomComboComponents
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 2.53125!
        Me.Sections.Add(Me.ghComponents)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfComponents)
        CType(Me.lblComponents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghComponents As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfComponents As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblComponents As DataDynamics.ActiveReports.Label
End Class
