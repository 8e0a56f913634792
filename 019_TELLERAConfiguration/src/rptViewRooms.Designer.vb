<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptViewRooms
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Active Reports Designer
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the Active Reports Designer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptViewRooms))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingDescription, Me.txtRoom})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtBuildingDescription
        '
        Me.txtBuildingDescription.DataField = "BuildingDescription"
        Me.txtBuildingDescription.DistinctField = Nothing
        Me.txtBuildingDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuildingDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBuildingDescription.Location = CType(resources.GetObject("txtBuildingDescription.Location"), System.Drawing.PointF)
        Me.txtBuildingDescription.Name = "txtBuildingDescription"
        Me.txtBuildingDescription.OutputFormat = Nothing
        Me.txtBuildingDescription.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.txtBuildingDescription.Text = "BuildingDescription"
        '
        'txtRoom
        '
        Me.txtRoom.DataField = "RoomDescription"
        Me.txtRoom.DistinctField = Nothing
        Me.txtRoom.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtRoom.Location = CType(resources.GetObject("txtRoom.Location"), System.Drawing.PointF)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.OutputFormat = Nothing
        Me.txtRoom.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.txtRoom.Text = "RoomDescription"
        '
        'rptViewRooms
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.541667!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox

End Class
