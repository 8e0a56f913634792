<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptBookBookings
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents ghBuildingID As DataDynamics.ActiveReports.GroupHeader
	Friend WithEvents gfBuildingID As DataDynamics.ActiveReports.GroupFooter
	Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
	Friend WithEvents linRoomVertical As DataDynamics.ActiveReports.Line
	Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line11 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line14 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line15 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line17 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line19 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line20 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line21 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line22 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line23 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line24 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line25 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line26 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line28 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line29 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuilding As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line30 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line31 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line32 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line33 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line38 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line39 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line40 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line42 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line43 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line44 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line45 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line46 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line47 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line48 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line49 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line50 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line51 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line52 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line53 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line54 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line55 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line56 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line57 As DataDynamics.ActiveReports.Line

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBookBookings))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.ghBuildingID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBuildingID = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtBuilding = New DataDynamics.ActiveReports.TextBox()
        Me.Line30 = New DataDynamics.ActiveReports.Line()
        Me.Line31 = New DataDynamics.ActiveReports.Line()
        Me.Line32 = New DataDynamics.ActiveReports.Line()
        Me.Line33 = New DataDynamics.ActiveReports.Line()
        Me.Line34 = New DataDynamics.ActiveReports.Line()
        Me.Line35 = New DataDynamics.ActiveReports.Line()
        Me.Line36 = New DataDynamics.ActiveReports.Line()
        Me.Line37 = New DataDynamics.ActiveReports.Line()
        Me.Line38 = New DataDynamics.ActiveReports.Line()
        Me.Line39 = New DataDynamics.ActiveReports.Line()
        Me.Line40 = New DataDynamics.ActiveReports.Line()
        Me.Line41 = New DataDynamics.ActiveReports.Line()
        Me.Line42 = New DataDynamics.ActiveReports.Line()
        Me.Line43 = New DataDynamics.ActiveReports.Line()
        Me.Line44 = New DataDynamics.ActiveReports.Line()
        Me.Line45 = New DataDynamics.ActiveReports.Line()
        Me.Line46 = New DataDynamics.ActiveReports.Line()
        Me.Line47 = New DataDynamics.ActiveReports.Line()
        Me.Line48 = New DataDynamics.ActiveReports.Line()
        Me.Line49 = New DataDynamics.ActiveReports.Line()
        Me.Line50 = New DataDynamics.ActiveReports.Line()
        Me.Line51 = New DataDynamics.ActiveReports.Line()
        Me.Line52 = New DataDynamics.ActiveReports.Line()
        Me.Line53 = New DataDynamics.ActiveReports.Line()
        Me.Line54 = New DataDynamics.ActiveReports.Line()
        Me.Line55 = New DataDynamics.ActiveReports.Line()
        Me.Line56 = New DataDynamics.ActiveReports.Line()
        Me.Line57 = New DataDynamics.ActiveReports.Line()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        Me.linRoomVertical = New DataDynamics.ActiveReports.Line()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.Line6 = New DataDynamics.ActiveReports.Line()
        Me.Line7 = New DataDynamics.ActiveReports.Line()
        Me.Line8 = New DataDynamics.ActiveReports.Line()
        Me.Line9 = New DataDynamics.ActiveReports.Line()
        Me.Line10 = New DataDynamics.ActiveReports.Line()
        Me.Line11 = New DataDynamics.ActiveReports.Line()
        Me.Line12 = New DataDynamics.ActiveReports.Line()
        Me.Line13 = New DataDynamics.ActiveReports.Line()
        Me.Line14 = New DataDynamics.ActiveReports.Line()
        Me.Line15 = New DataDynamics.ActiveReports.Line()
        Me.Line16 = New DataDynamics.ActiveReports.Line()
        Me.Line17 = New DataDynamics.ActiveReports.Line()
        Me.Line18 = New DataDynamics.ActiveReports.Line()
        Me.Line19 = New DataDynamics.ActiveReports.Line()
        Me.Line20 = New DataDynamics.ActiveReports.Line()
        Me.Line21 = New DataDynamics.ActiveReports.Line()
        Me.Line22 = New DataDynamics.ActiveReports.Line()
        Me.Line23 = New DataDynamics.ActiveReports.Line()
        Me.Line24 = New DataDynamics.ActiveReports.Line()
        Me.Line25 = New DataDynamics.ActiveReports.Line()
        Me.Line26 = New DataDynamics.ActiveReports.Line()
        Me.Line27 = New DataDynamics.ActiveReports.Line()
        Me.Line28 = New DataDynamics.ActiveReports.Line()
        Me.Line29 = New DataDynamics.ActiveReports.Line()
        CType(Me.txtBuilding,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtRoom,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'Detail
        '
        Me.Detail.CanShrink = true
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoom, Me.linRoomVertical, Me.Line1, Me.Line2, Me.Line4, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line23, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29})
        Me.Detail.Height = 0.3222222!
        Me.Detail.KeepTogether = true
        Me.Detail.Name = "Detail"
        '
        'ghBuildingID
        '
        Me.ghBuildingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuilding, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line44, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53, Me.Line54, Me.Line55, Me.Line56, Me.Line57})
        Me.ghBuildingID.DataField = "BuildingID"
        Me.ghBuildingID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBuildingID.Height = 0.3222222!
        Me.ghBuildingID.Name = "ghBuildingID"
        '
        'gfBuildingID
        '
        Me.gfBuildingID.Height = 0!
        Me.gfBuildingID.Name = "gfBuildingID"
        '
        'txtBuilding
        '
        Me.txtBuilding.CanGrow = false
        Me.txtBuilding.DataField = "Building"
        Me.txtBuilding.DistinctField = Nothing
        Me.txtBuilding.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtBuilding.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtBuilding.Location = CType(resources.GetObject("txtBuilding.Location"),System.Drawing.PointF)
        Me.txtBuilding.MultiLine = false
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.OutputFormat = Nothing
        Me.txtBuilding.Size = New System.Drawing.SizeF(0.99!, 0.3125!)
        Me.txtBuilding.Text = "Building"
        Me.txtBuilding.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        Me.txtBuilding.WordWrap = false
        '
        'Line30
        '
        Me.Line30.AnchorBottom = true
        Me.Line30.LineWeight = 1!
        Me.Line30.Name = "Line30"
        Me.Line30.X1 = 1!
        Me.Line30.X2 = 1!
        Me.Line30.Y1 = 0!
        Me.Line30.Y2 = 0.3125!
        '
        'Line31
        '
        Me.Line31.AnchorBottom = true
        Me.Line31.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line31.LineWeight = 1!
        Me.Line31.Name = "Line31"
        Me.Line31.X1 = 1.375!
        Me.Line31.X2 = 1.375!
        Me.Line31.Y1 = 0!
        Me.Line31.Y2 = 0.3125!
        '
        'Line32
        '
        Me.Line32.AnchorBottom = true
        Me.Line32.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line32.LineWeight = 1!
        Me.Line32.Name = "Line32"
        Me.Line32.X1 = 1.72!
        Me.Line32.X2 = 1.72!
        Me.Line32.Y1 = 0!
        Me.Line32.Y2 = 0.3125!
        '
        'Line33
        '
        Me.Line33.AnchorBottom = true
        Me.Line33.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line33.LineWeight = 1!
        Me.Line33.Name = "Line33"
        Me.Line33.X1 = 2.095!
        Me.Line33.X2 = 2.095!
        Me.Line33.Y1 = 0!
        Me.Line33.Y2 = 0.3125!
        '
        'Line34
        '
        Me.Line34.AnchorBottom = true
        Me.Line34.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line34.LineWeight = 1!
        Me.Line34.Name = "Line34"
        Me.Line34.X1 = 2.47!
        Me.Line34.X2 = 2.47!
        Me.Line34.Y1 = 0!
        Me.Line34.Y2 = 0.3125!
        '
        'Line35
        '
        Me.Line35.AnchorBottom = true
        Me.Line35.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line35.LineWeight = 1!
        Me.Line35.Name = "Line35"
        Me.Line35.X1 = 2.845!
        Me.Line35.X2 = 2.845!
        Me.Line35.Y1 = 0!
        Me.Line35.Y2 = 0.3125!
        '
        'Line36
        '
        Me.Line36.AnchorBottom = true
        Me.Line36.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line36.LineWeight = 1!
        Me.Line36.Name = "Line36"
        Me.Line36.X1 = 3.22!
        Me.Line36.X2 = 3.22!
        Me.Line36.Y1 = 0!
        Me.Line36.Y2 = 0.3125!
        '
        'Line37
        '
        Me.Line37.AnchorBottom = true
        Me.Line37.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line37.LineWeight = 1!
        Me.Line37.Name = "Line37"
        Me.Line37.X1 = 3.595!
        Me.Line37.X2 = 3.595!
        Me.Line37.Y1 = 0!
        Me.Line37.Y2 = 0.3125!
        '
        'Line38
        '
        Me.Line38.AnchorBottom = true
        Me.Line38.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line38.LineWeight = 1!
        Me.Line38.Name = "Line38"
        Me.Line38.X1 = 3.97!
        Me.Line38.X2 = 3.97!
        Me.Line38.Y1 = 0!
        Me.Line38.Y2 = 0.3125!
        '
        'Line39
        '
        Me.Line39.AnchorBottom = true
        Me.Line39.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line39.LineWeight = 1!
        Me.Line39.Name = "Line39"
        Me.Line39.X1 = 4.345!
        Me.Line39.X2 = 4.345!
        Me.Line39.Y1 = 0!
        Me.Line39.Y2 = 0.3125!
        '
        'Line40
        '
        Me.Line40.AnchorBottom = true
        Me.Line40.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line40.LineWeight = 1!
        Me.Line40.Name = "Line40"
        Me.Line40.X1 = 4.72!
        Me.Line40.X2 = 4.72!
        Me.Line40.Y1 = 0!
        Me.Line40.Y2 = 0.3125!
        '
        'Line41
        '
        Me.Line41.AnchorBottom = true
        Me.Line41.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line41.LineWeight = 1!
        Me.Line41.Name = "Line41"
        Me.Line41.X1 = 5.095!
        Me.Line41.X2 = 5.095!
        Me.Line41.Y1 = 0!
        Me.Line41.Y2 = 0.3125!
        '
        'Line42
        '
        Me.Line42.AnchorBottom = true
        Me.Line42.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line42.LineWeight = 1!
        Me.Line42.Name = "Line42"
        Me.Line42.X1 = 5.47!
        Me.Line42.X2 = 5.47!
        Me.Line42.Y1 = 0!
        Me.Line42.Y2 = 0.3125!
        '
        'Line43
        '
        Me.Line43.AnchorBottom = true
        Me.Line43.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line43.LineWeight = 1!
        Me.Line43.Name = "Line43"
        Me.Line43.X1 = 5.845001!
        Me.Line43.X2 = 5.845001!
        Me.Line43.Y1 = 0!
        Me.Line43.Y2 = 0.3125!
        '
        'Line44
        '
        Me.Line44.AnchorBottom = true
        Me.Line44.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line44.LineWeight = 1!
        Me.Line44.Name = "Line44"
        Me.Line44.X1 = 6.220001!
        Me.Line44.X2 = 6.220001!
        Me.Line44.Y1 = 0!
        Me.Line44.Y2 = 0.3125!
        '
        'Line45
        '
        Me.Line45.AnchorBottom = true
        Me.Line45.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line45.LineWeight = 1!
        Me.Line45.Name = "Line45"
        Me.Line45.X1 = 6.595001!
        Me.Line45.X2 = 6.595001!
        Me.Line45.Y1 = 0!
        Me.Line45.Y2 = 0.3125!
        '
        'Line46
        '
        Me.Line46.AnchorBottom = true
        Me.Line46.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line46.LineWeight = 1!
        Me.Line46.Name = "Line46"
        Me.Line46.X1 = 6.97!
        Me.Line46.X2 = 6.97!
        Me.Line46.Y1 = 0!
        Me.Line46.Y2 = 0.3125!
        '
        'Line47
        '
        Me.Line47.AnchorBottom = true
        Me.Line47.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line47.LineWeight = 1!
        Me.Line47.Name = "Line47"
        Me.Line47.X1 = 7.345!
        Me.Line47.X2 = 7.345!
        Me.Line47.Y1 = 0!
        Me.Line47.Y2 = 0.3125!
        '
        'Line48
        '
        Me.Line48.AnchorBottom = true
        Me.Line48.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line48.LineWeight = 1!
        Me.Line48.Name = "Line48"
        Me.Line48.X1 = 7.72!
        Me.Line48.X2 = 7.72!
        Me.Line48.Y1 = 0!
        Me.Line48.Y2 = 0.3125!
        '
        'Line49
        '
        Me.Line49.AnchorBottom = true
        Me.Line49.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line49.LineWeight = 1!
        Me.Line49.Name = "Line49"
        Me.Line49.X1 = 8.095!
        Me.Line49.X2 = 8.095!
        Me.Line49.Y1 = 0!
        Me.Line49.Y2 = 0.3125!
        '
        'Line50
        '
        Me.Line50.AnchorBottom = true
        Me.Line50.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line50.LineWeight = 1!
        Me.Line50.Name = "Line50"
        Me.Line50.X1 = 8.47!
        Me.Line50.X2 = 8.47!
        Me.Line50.Y1 = 0!
        Me.Line50.Y2 = 0.3125!
        '
        'Line51
        '
        Me.Line51.AnchorBottom = true
        Me.Line51.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line51.LineWeight = 1!
        Me.Line51.Name = "Line51"
        Me.Line51.X1 = 8.845!
        Me.Line51.X2 = 8.845!
        Me.Line51.Y1 = 0!
        Me.Line51.Y2 = 0.3125!
        '
        'Line52
        '
        Me.Line52.AnchorBottom = true
        Me.Line52.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line52.LineWeight = 1!
        Me.Line52.Name = "Line52"
        Me.Line52.X1 = 9.22!
        Me.Line52.X2 = 9.22!
        Me.Line52.Y1 = 0!
        Me.Line52.Y2 = 0.3125!
        '
        'Line53
        '
        Me.Line53.AnchorBottom = true
        Me.Line53.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line53.LineWeight = 1!
        Me.Line53.Name = "Line53"
        Me.Line53.X1 = 9.595!
        Me.Line53.X2 = 9.595!
        Me.Line53.Y1 = 0!
        Me.Line53.Y2 = 0.3125!
        '
        'Line54
        '
        Me.Line54.AnchorBottom = true
        Me.Line54.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line54.LineWeight = 1!
        Me.Line54.Name = "Line54"
        Me.Line54.X1 = 9.97!
        Me.Line54.X2 = 9.97!
        Me.Line54.Y1 = 0!
        Me.Line54.Y2 = 0.3125!
        '
        'Line55
        '
        Me.Line55.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line55.LineWeight = 1!
        Me.Line55.Name = "Line55"
        Me.Line55.X1 = 0!
        Me.Line55.X2 = 9.97!
        Me.Line55.Y1 = 0.3125!
        Me.Line55.Y2 = 0.3125!
        '
        'Line56
        '
        Me.Line56.LineWeight = 1!
        Me.Line56.Name = "Line56"
        Me.Line56.X1 = 0!
        Me.Line56.X2 = 1!
        Me.Line56.Y1 = 0.3125!
        Me.Line56.Y2 = 0.3125!
        '
        'Line57
        '
        Me.Line57.AnchorBottom = true
        Me.Line57.LineWeight = 1!
        Me.Line57.Name = "Line57"
        Me.Line57.X1 = 0!
        Me.Line57.X2 = 0!
        Me.Line57.Y1 = 0!
        Me.Line57.Y2 = 0.3125!
        '
        'txtRoom
        '
        Me.txtRoom.CanGrow = false
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.DistinctField = Nothing
        Me.txtRoom.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtRoom.Location = CType(resources.GetObject("txtRoom.Location"),System.Drawing.PointF)
        Me.txtRoom.MultiLine = false
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.OutputFormat = Nothing
        Me.txtRoom.Size = New System.Drawing.SizeF(0.99!, 0.3125!)
        Me.txtRoom.Text = "Room"
        Me.txtRoom.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        Me.txtRoom.WordWrap = false
        '
        'linRoomVertical
        '
        Me.linRoomVertical.AnchorBottom = true
        Me.linRoomVertical.LineWeight = 1!
        Me.linRoomVertical.Name = "linRoomVertical"
        Me.linRoomVertical.X1 = 1!
        Me.linRoomVertical.X2 = 1!
        Me.linRoomVertical.Y1 = 0!
        Me.linRoomVertical.Y2 = 0.3125!
        '
        'Line1
        '
        Me.Line1.AnchorBottom = true
        Me.Line1.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 1.375!
        Me.Line1.X2 = 1.375!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0.3125!
        '
        'Line2
        '
        Me.Line2.AnchorBottom = true
        Me.Line2.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line2.LineWeight = 1!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 1.72!
        Me.Line2.X2 = 1.72!
        Me.Line2.Y1 = 0!
        Me.Line2.Y2 = 0.3125!
        '
        'Line4
        '
        Me.Line4.AnchorBottom = true
        Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line4.LineWeight = 1!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 2.095!
        Me.Line4.X2 = 2.095!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 0.3125!
        '
        'Line6
        '
        Me.Line6.AnchorBottom = true
        Me.Line6.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line6.LineWeight = 1!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 2.47!
        Me.Line6.X2 = 2.47!
        Me.Line6.Y1 = 0!
        Me.Line6.Y2 = 0.3125!
        '
        'Line7
        '
        Me.Line7.AnchorBottom = true
        Me.Line7.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line7.LineWeight = 1!
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 2.845!
        Me.Line7.X2 = 2.845!
        Me.Line7.Y1 = 0!
        Me.Line7.Y2 = 0.3125!
        '
        'Line8
        '
        Me.Line8.AnchorBottom = true
        Me.Line8.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line8.LineWeight = 1!
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 3.22!
        Me.Line8.X2 = 3.22!
        Me.Line8.Y1 = 0!
        Me.Line8.Y2 = 0.3125!
        '
        'Line9
        '
        Me.Line9.AnchorBottom = true
        Me.Line9.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line9.LineWeight = 1!
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 3.595!
        Me.Line9.X2 = 3.595!
        Me.Line9.Y1 = 0!
        Me.Line9.Y2 = 0.3125!
        '
        'Line10
        '
        Me.Line10.AnchorBottom = true
        Me.Line10.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line10.LineWeight = 1!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 3.97!
        Me.Line10.X2 = 3.97!
        Me.Line10.Y1 = 0!
        Me.Line10.Y2 = 0.3125!
        '
        'Line11
        '
        Me.Line11.AnchorBottom = true
        Me.Line11.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line11.LineWeight = 1!
        Me.Line11.Name = "Line11"
        Me.Line11.X1 = 4.345!
        Me.Line11.X2 = 4.345!
        Me.Line11.Y1 = 0!
        Me.Line11.Y2 = 0.3125!
        '
        'Line12
        '
        Me.Line12.AnchorBottom = true
        Me.Line12.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line12.LineWeight = 1!
        Me.Line12.Name = "Line12"
        Me.Line12.X1 = 4.72!
        Me.Line12.X2 = 4.72!
        Me.Line12.Y1 = 0!
        Me.Line12.Y2 = 0.3125!
        '
        'Line13
        '
        Me.Line13.AnchorBottom = true
        Me.Line13.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line13.LineWeight = 1!
        Me.Line13.Name = "Line13"
        Me.Line13.X1 = 5.095!
        Me.Line13.X2 = 5.095!
        Me.Line13.Y1 = 0!
        Me.Line13.Y2 = 0.3125!
        '
        'Line14
        '
        Me.Line14.AnchorBottom = true
        Me.Line14.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line14.LineWeight = 1!
        Me.Line14.Name = "Line14"
        Me.Line14.X1 = 5.47!
        Me.Line14.X2 = 5.47!
        Me.Line14.Y1 = 0!
        Me.Line14.Y2 = 0.3125!
        '
        'Line15
        '
        Me.Line15.AnchorBottom = true
        Me.Line15.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line15.LineWeight = 1!
        Me.Line15.Name = "Line15"
        Me.Line15.X1 = 5.845001!
        Me.Line15.X2 = 5.845001!
        Me.Line15.Y1 = 0!
        Me.Line15.Y2 = 0.3125!
        '
        'Line16
        '
        Me.Line16.AnchorBottom = true
        Me.Line16.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line16.LineWeight = 1!
        Me.Line16.Name = "Line16"
        Me.Line16.X1 = 6.220001!
        Me.Line16.X2 = 6.220001!
        Me.Line16.Y1 = 0!
        Me.Line16.Y2 = 0.3125!
        '
        'Line17
        '
        Me.Line17.AnchorBottom = true
        Me.Line17.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line17.LineWeight = 1!
        Me.Line17.Name = "Line17"
        Me.Line17.X1 = 6.595001!
        Me.Line17.X2 = 6.595001!
        Me.Line17.Y1 = 0!
        Me.Line17.Y2 = 0.3125!
        '
        'Line18
        '
        Me.Line18.AnchorBottom = true
        Me.Line18.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line18.LineWeight = 1!
        Me.Line18.Name = "Line18"
        Me.Line18.X1 = 6.97!
        Me.Line18.X2 = 6.97!
        Me.Line18.Y1 = 0!
        Me.Line18.Y2 = 0.3125!
        '
        'Line19
        '
        Me.Line19.AnchorBottom = true
        Me.Line19.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line19.LineWeight = 1!
        Me.Line19.Name = "Line19"
        Me.Line19.X1 = 7.345!
        Me.Line19.X2 = 7.345!
        Me.Line19.Y1 = 0!
        Me.Line19.Y2 = 0.3125!
        '
        'Line20
        '
        Me.Line20.AnchorBottom = true
        Me.Line20.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line20.LineWeight = 1!
        Me.Line20.Name = "Line20"
        Me.Line20.X1 = 7.72!
        Me.Line20.X2 = 7.72!
        Me.Line20.Y1 = 0!
        Me.Line20.Y2 = 0.3125!
        '
        'Line21
        '
        Me.Line21.AnchorBottom = true
        Me.Line21.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line21.LineWeight = 1!
        Me.Line21.Name = "Line21"
        Me.Line21.X1 = 8.095!
        Me.Line21.X2 = 8.095!
        Me.Line21.Y1 = 0!
        Me.Line21.Y2 = 0.3125!
        '
        'Line22
        '
        Me.Line22.AnchorBottom = true
        Me.Line22.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line22.LineWeight = 1!
        Me.Line22.Name = "Line22"
        Me.Line22.X1 = 8.47!
        Me.Line22.X2 = 8.47!
        Me.Line22.Y1 = 0!
        Me.Line22.Y2 = 0.3125!
        '
        'Line23
        '
        Me.Line23.AnchorBottom = true
        Me.Line23.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line23.LineWeight = 1!
        Me.Line23.Name = "Line23"
        Me.Line23.X1 = 8.845!
        Me.Line23.X2 = 8.845!
        Me.Line23.Y1 = 0!
        Me.Line23.Y2 = 0.3125!
        '
        'Line24
        '
        Me.Line24.AnchorBottom = true
        Me.Line24.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line24.LineWeight = 1!
        Me.Line24.Name = "Line24"
        Me.Line24.X1 = 9.22!
        Me.Line24.X2 = 9.22!
        Me.Line24.Y1 = 0!
        Me.Line24.Y2 = 0.3125!
        '
        'Line25
        '
        Me.Line25.AnchorBottom = true
        Me.Line25.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line25.LineWeight = 1!
        Me.Line25.Name = "Line25"
        Me.Line25.X1 = 9.595!
        Me.Line25.X2 = 9.595!
        Me.Line25.Y1 = 0!
        Me.Line25.Y2 = 0.3125!
        '
        'Line26
        '
        Me.Line26.AnchorBottom = true
        Me.Line26.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line26.LineWeight = 1!
        Me.Line26.Name = "Line26"
        Me.Line26.X1 = 9.97!
        Me.Line26.X2 = 9.97!
        Me.Line26.Y1 = 0!
        Me.Line26.Y2 = 0.3125!
        '
        'Line27
        '
        Me.Line27.LineColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Line27.LineWeight = 1!
        Me.Line27.Name = "Line27"
        Me.Line27.X1 = 0!
        Me.Line27.X2 = 9.97!
        Me.Line27.Y1 = 0.3125!
        Me.Line27.Y2 = 0.3125!
        '
        'Line28
        '
        Me.Line28.LineWeight = 1!
        Me.Line28.Name = "Line28"
        Me.Line28.X1 = 0!
        Me.Line28.X2 = 1!
        Me.Line28.Y1 = 0.3125!
        Me.Line28.Y2 = 0.3125!
        '
        'Line29
        '
        Me.Line29.AnchorBottom = true
        Me.Line29.LineWeight = 1!
        Me.Line29.Name = "Line29"
        Me.Line29.X1 = 0!
        Me.Line29.X2 = 0!
        Me.Line29.Y1 = 0!
        Me.Line29.Y2 = 0.3125!
        '
        'rptBookBookings
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.04167!
        Me.Sections.Add(Me.ghBuildingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuildingID)
        CType(Me.txtBuilding,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtRoom,System.ComponentModel.ISupportInitialize).EndInit

End Sub

End Class
