Option Strict Off
Option Explicit On
''' <summary>
'''   Summary description for rptBookWeeklyBookings.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptBookWeeklyBookings
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer... 
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBookWeeklyBookings))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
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
        Me.Line60 = New DataDynamics.ActiveReports.Line()
        Me.Line61 = New DataDynamics.ActiveReports.Line()
        Me.Line62 = New DataDynamics.ActiveReports.Line()
        Me.Line63 = New DataDynamics.ActiveReports.Line()
        Me.ghBuildingID = New DataDynamics.ActiveReports.GroupHeader()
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
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Line58 = New DataDynamics.ActiveReports.Line()
        Me.Line59 = New DataDynamics.ActiveReports.Line()
        Me.gfBuildingID = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoom, Me.linRoomVertical, Me.Line1, Me.Line2, Me.Line4, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line23, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line60, Me.Line61, Me.Line62, Me.Line63})
        Me.Detail.Height = 0.322!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtRoom
        '
        Me.txtRoom.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.CanGrow = False
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.DistinctField = Nothing
        Me.txtRoom.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRoom.Location = CType(resources.GetObject("txtRoom.Location"), System.Drawing.PointF)
        Me.txtRoom.MultiLine = False
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.OutputFormat = Nothing
        Me.txtRoom.Size = New System.Drawing.SizeF(0.99!, 0.3125!)
        Me.txtRoom.Text = "Room"
        Me.txtRoom.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        Me.txtRoom.WordWrap = False
        '
        'linRoomVertical
        '
        Me.linRoomVertical.AnchorBottom = True
        Me.linRoomVertical.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linRoomVertical.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linRoomVertical.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linRoomVertical.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linRoomVertical.LineWeight = 1.0!
        Me.linRoomVertical.Name = "linRoomVertical"
        Me.linRoomVertical.X1 = 1.0!
        Me.linRoomVertical.X2 = 1.0!
        Me.linRoomVertical.Y1 = 0.0!
        Me.linRoomVertical.Y2 = 0.3125!
        '
        'Line1
        '
        Me.Line1.AnchorBottom = True
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 1.3!
        Me.Line1.X2 = 1.3!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.3125!
        '
        'Line2
        '
        Me.Line2.AnchorBottom = True
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 1.6!
        Me.Line2.X2 = 1.6!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.3125!
        '
        'Line4
        '
        Me.Line4.AnchorBottom = True
        Me.Line4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 1.9!
        Me.Line4.X2 = 1.9!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.3125!
        '
        'Line6
        '
        Me.Line6.AnchorBottom = True
        Me.Line6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 2.2!
        Me.Line6.X2 = 2.2!
        Me.Line6.Y1 = 0.0!
        Me.Line6.Y2 = 0.3125!
        '
        'Line7
        '
        Me.Line7.AnchorBottom = True
        Me.Line7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 2.5!
        Me.Line7.X2 = 2.5!
        Me.Line7.Y1 = 0.0!
        Me.Line7.Y2 = 0.3125!
        '
        'Line8
        '
        Me.Line8.AnchorBottom = True
        Me.Line8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 2.8!
        Me.Line8.X2 = 2.8!
        Me.Line8.Y1 = 0.0!
        Me.Line8.Y2 = 0.3125!
        '
        'Line9
        '
        Me.Line9.AnchorBottom = True
        Me.Line9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 3.1!
        Me.Line9.X2 = 3.1!
        Me.Line9.Y1 = 0.0!
        Me.Line9.Y2 = 0.3125!
        '
        'Line10
        '
        Me.Line10.AnchorBottom = True
        Me.Line10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 3.4!
        Me.Line10.X2 = 3.4!
        Me.Line10.Y1 = 0.0!
        Me.Line10.Y2 = 0.3125!
        '
        'Line11
        '
        Me.Line11.AnchorBottom = True
        Me.Line11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line11.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.X1 = 3.7!
        Me.Line11.X2 = 3.7!
        Me.Line11.Y1 = 0.0!
        Me.Line11.Y2 = 0.3125!
        '
        'Line12
        '
        Me.Line12.AnchorBottom = True
        Me.Line12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line12.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.X1 = 4.0!
        Me.Line12.X2 = 4.0!
        Me.Line12.Y1 = 0.0!
        Me.Line12.Y2 = 0.3125!
        '
        'Line13
        '
        Me.Line13.AnchorBottom = True
        Me.Line13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line13.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.X1 = 4.3!
        Me.Line13.X2 = 4.3!
        Me.Line13.Y1 = 0.0!
        Me.Line13.Y2 = 0.3125!
        '
        'Line14
        '
        Me.Line14.AnchorBottom = True
        Me.Line14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line14.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.X1 = 4.6!
        Me.Line14.X2 = 4.6!
        Me.Line14.Y1 = 0.0!
        Me.Line14.Y2 = 0.3125!
        '
        'Line15
        '
        Me.Line15.AnchorBottom = True
        Me.Line15.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line15.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.X1 = 4.9!
        Me.Line15.X2 = 4.9!
        Me.Line15.Y1 = 0.0!
        Me.Line15.Y2 = 0.3125!
        '
        'Line16
        '
        Me.Line16.AnchorBottom = True
        Me.Line16.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line16.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.X1 = 5.2!
        Me.Line16.X2 = 5.2!
        Me.Line16.Y1 = 0.0!
        Me.Line16.Y2 = 0.3125!
        '
        'Line17
        '
        Me.Line17.AnchorBottom = True
        Me.Line17.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line17.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.X1 = 5.5!
        Me.Line17.X2 = 5.5!
        Me.Line17.Y1 = 0.0!
        Me.Line17.Y2 = 0.3125!
        '
        'Line18
        '
        Me.Line18.AnchorBottom = True
        Me.Line18.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line18.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.X1 = 5.8!
        Me.Line18.X2 = 5.8!
        Me.Line18.Y1 = 0.0!
        Me.Line18.Y2 = 0.3125!
        '
        'Line19
        '
        Me.Line19.AnchorBottom = True
        Me.Line19.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line19.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.X1 = 6.1!
        Me.Line19.X2 = 6.1!
        Me.Line19.Y1 = 0.0!
        Me.Line19.Y2 = 0.3125!
        '
        'Line20
        '
        Me.Line20.AnchorBottom = True
        Me.Line20.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line20.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.X1 = 6.4!
        Me.Line20.X2 = 6.4!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.3125!
        '
        'Line21
        '
        Me.Line21.AnchorBottom = True
        Me.Line21.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line21.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.X1 = 6.7!
        Me.Line21.X2 = 6.7!
        Me.Line21.Y1 = 0.0!
        Me.Line21.Y2 = 0.3125!
        '
        'Line22
        '
        Me.Line22.AnchorBottom = True
        Me.Line22.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line22.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line22.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line22.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line22.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line22.LineWeight = 1.0!
        Me.Line22.Name = "Line22"
        Me.Line22.X1 = 7.0!
        Me.Line22.X2 = 7.0!
        Me.Line22.Y1 = 0.0!
        Me.Line22.Y2 = 0.3125!
        '
        'Line23
        '
        Me.Line23.AnchorBottom = True
        Me.Line23.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line23.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.X1 = 7.3!
        Me.Line23.X2 = 7.3!
        Me.Line23.Y1 = 0.0!
        Me.Line23.Y2 = 0.3125!
        '
        'Line24
        '
        Me.Line24.AnchorBottom = True
        Me.Line24.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line24.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.X1 = 7.6!
        Me.Line24.X2 = 7.6!
        Me.Line24.Y1 = 0.0!
        Me.Line24.Y2 = 0.3125!
        '
        'Line25
        '
        Me.Line25.AnchorBottom = True
        Me.Line25.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line25.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.X1 = 7.9!
        Me.Line25.X2 = 7.9!
        Me.Line25.Y1 = 0.0!
        Me.Line25.Y2 = 0.3125!
        '
        'Line26
        '
        Me.Line26.AnchorBottom = True
        Me.Line26.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line26.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.X1 = 8.2!
        Me.Line26.X2 = 8.2!
        Me.Line26.Y1 = 0.0!
        Me.Line26.Y2 = 0.3125!
        '
        'Line27
        '
        Me.Line27.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line27.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.X1 = 0.0!
        Me.Line27.X2 = 9.4!
        Me.Line27.Y1 = 0.3125!
        Me.Line27.Y2 = 0.3125!
        '
        'Line28
        '
        Me.Line28.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line28.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line28.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line28.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.X1 = 0.0!
        Me.Line28.X2 = 1.0!
        Me.Line28.Y1 = 0.3125!
        Me.Line28.Y2 = 0.3125!
        '
        'Line29
        '
        Me.Line29.AnchorBottom = True
        Me.Line29.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line29.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line29.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line29.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line29.LineWeight = 1.0!
        Me.Line29.Name = "Line29"
        Me.Line29.X1 = 0.0!
        Me.Line29.X2 = 0.0!
        Me.Line29.Y1 = 0.0!
        Me.Line29.Y2 = 0.3125!
        '
        'Line60
        '
        Me.Line60.AnchorBottom = True
        Me.Line60.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line60.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line60.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line60.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line60.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line60.LineWeight = 1.0!
        Me.Line60.Name = "Line60"
        Me.Line60.X1 = 8.5!
        Me.Line60.X2 = 8.5!
        Me.Line60.Y1 = 0.0!
        Me.Line60.Y2 = 0.3125!
        '
        'Line61
        '
        Me.Line61.AnchorBottom = True
        Me.Line61.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line61.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line61.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line61.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line61.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line61.LineWeight = 1.0!
        Me.Line61.Name = "Line61"
        Me.Line61.X1 = 8.8!
        Me.Line61.X2 = 8.8!
        Me.Line61.Y1 = 0.0!
        Me.Line61.Y2 = 0.3125!
        '
        'Line62
        '
        Me.Line62.AnchorBottom = True
        Me.Line62.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line62.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line62.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line62.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line62.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line62.LineWeight = 1.0!
        Me.Line62.Name = "Line62"
        Me.Line62.X1 = 9.1!
        Me.Line62.X2 = 9.1!
        Me.Line62.Y1 = 0.0!
        Me.Line62.Y2 = 0.3125!
        '
        'Line63
        '
        Me.Line63.AnchorBottom = True
        Me.Line63.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line63.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line63.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line63.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line63.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line63.LineWeight = 1.0!
        Me.Line63.Name = "Line63"
        Me.Line63.X1 = 9.4!
        Me.Line63.X2 = 9.4!
        Me.Line63.Y1 = 0.0!
        Me.Line63.Y2 = 0.3125!
        '
        'ghBuildingID
        '
        Me.ghBuildingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuilding, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line44, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53, Me.Line54, Me.Line55, Me.Line56, Me.Line57, Me.Line3, Me.Line5, Me.Line58, Me.Line59})
        Me.ghBuildingID.DataField = "BuildingID"
        Me.ghBuildingID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBuildingID.Height = 0.322!
        Me.ghBuildingID.Name = "ghBuildingID"
        '
        'txtBuilding
        '
        Me.txtBuilding.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBuilding.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBuilding.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBuilding.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBuilding.CanGrow = False
        Me.txtBuilding.DataField = "Building"
        Me.txtBuilding.DistinctField = Nothing
        Me.txtBuilding.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBuilding.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtBuilding.Location = CType(resources.GetObject("txtBuilding.Location"), System.Drawing.PointF)
        Me.txtBuilding.MultiLine = False
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.OutputFormat = Nothing
        Me.txtBuilding.Size = New System.Drawing.SizeF(0.99!, 0.3125!)
        Me.txtBuilding.Text = "Building"
        Me.txtBuilding.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        Me.txtBuilding.WordWrap = False
        '
        'Line30
        '
        Me.Line30.AnchorBottom = True
        Me.Line30.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line30.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line30.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line30.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.X1 = 1.0!
        Me.Line30.X2 = 1.0!
        Me.Line30.Y1 = 0.0!
        Me.Line30.Y2 = 0.3125!
        '
        'Line31
        '
        Me.Line31.AnchorBottom = True
        Me.Line31.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line31.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line31.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line31.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line31.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.X1 = 1.3!
        Me.Line31.X2 = 1.3!
        Me.Line31.Y1 = 0.0!
        Me.Line31.Y2 = 0.3125!
        '
        'Line32
        '
        Me.Line32.AnchorBottom = True
        Me.Line32.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line32.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line32.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line32.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line32.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.X1 = 1.6!
        Me.Line32.X2 = 1.6!
        Me.Line32.Y1 = 0.0!
        Me.Line32.Y2 = 0.3125!
        '
        'Line33
        '
        Me.Line33.AnchorBottom = True
        Me.Line33.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line33.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line33.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line33.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line33.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.X1 = 1.9!
        Me.Line33.X2 = 1.9!
        Me.Line33.Y1 = 0.0!
        Me.Line33.Y2 = 0.3125!
        '
        'Line34
        '
        Me.Line34.AnchorBottom = True
        Me.Line34.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line34.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line34.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line34.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line34.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.X1 = 2.2!
        Me.Line34.X2 = 2.2!
        Me.Line34.Y1 = 0.0!
        Me.Line34.Y2 = 0.3125!
        '
        'Line35
        '
        Me.Line35.AnchorBottom = True
        Me.Line35.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line35.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line35.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line35.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line35.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.X1 = 2.5!
        Me.Line35.X2 = 2.5!
        Me.Line35.Y1 = 0.0!
        Me.Line35.Y2 = 0.3125!
        '
        'Line36
        '
        Me.Line36.AnchorBottom = True
        Me.Line36.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line36.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line36.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line36.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line36.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.X1 = 2.8!
        Me.Line36.X2 = 2.8!
        Me.Line36.Y1 = 0.0!
        Me.Line36.Y2 = 0.3125!
        '
        'Line37
        '
        Me.Line37.AnchorBottom = True
        Me.Line37.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line37.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line37.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line37.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line37.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.X1 = 3.1!
        Me.Line37.X2 = 3.1!
        Me.Line37.Y1 = 0.0!
        Me.Line37.Y2 = 0.3125!
        '
        'Line38
        '
        Me.Line38.AnchorBottom = True
        Me.Line38.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line38.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line38.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line38.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line38.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line38.LineWeight = 1.0!
        Me.Line38.Name = "Line38"
        Me.Line38.X1 = 3.4!
        Me.Line38.X2 = 3.4!
        Me.Line38.Y1 = 0.0!
        Me.Line38.Y2 = 0.3125!
        '
        'Line39
        '
        Me.Line39.AnchorBottom = True
        Me.Line39.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line39.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line39.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line39.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line39.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line39.LineWeight = 1.0!
        Me.Line39.Name = "Line39"
        Me.Line39.X1 = 3.7!
        Me.Line39.X2 = 3.7!
        Me.Line39.Y1 = 0.0!
        Me.Line39.Y2 = 0.3125!
        '
        'Line40
        '
        Me.Line40.AnchorBottom = True
        Me.Line40.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line40.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line40.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line40.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line40.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line40.LineWeight = 1.0!
        Me.Line40.Name = "Line40"
        Me.Line40.X1 = 4.0!
        Me.Line40.X2 = 4.0!
        Me.Line40.Y1 = 0.0!
        Me.Line40.Y2 = 0.3125!
        '
        'Line41
        '
        Me.Line41.AnchorBottom = True
        Me.Line41.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line41.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line41.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line41.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line41.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line41.LineWeight = 1.0!
        Me.Line41.Name = "Line41"
        Me.Line41.X1 = 4.3!
        Me.Line41.X2 = 4.3!
        Me.Line41.Y1 = 0.0!
        Me.Line41.Y2 = 0.3125!
        '
        'Line42
        '
        Me.Line42.AnchorBottom = True
        Me.Line42.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line42.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line42.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line42.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line42.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line42.LineWeight = 1.0!
        Me.Line42.Name = "Line42"
        Me.Line42.X1 = 4.6!
        Me.Line42.X2 = 4.6!
        Me.Line42.Y1 = 0.0!
        Me.Line42.Y2 = 0.3125!
        '
        'Line43
        '
        Me.Line43.AnchorBottom = True
        Me.Line43.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line43.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line43.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line43.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line43.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line43.LineWeight = 1.0!
        Me.Line43.Name = "Line43"
        Me.Line43.X1 = 4.9!
        Me.Line43.X2 = 4.9!
        Me.Line43.Y1 = 0.0!
        Me.Line43.Y2 = 0.3125!
        '
        'Line44
        '
        Me.Line44.AnchorBottom = True
        Me.Line44.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line44.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line44.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line44.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line44.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line44.LineWeight = 1.0!
        Me.Line44.Name = "Line44"
        Me.Line44.X1 = 5.2!
        Me.Line44.X2 = 5.2!
        Me.Line44.Y1 = 0.0!
        Me.Line44.Y2 = 0.3125!
        '
        'Line45
        '
        Me.Line45.AnchorBottom = True
        Me.Line45.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line45.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line45.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line45.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line45.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line45.LineWeight = 1.0!
        Me.Line45.Name = "Line45"
        Me.Line45.X1 = 5.5!
        Me.Line45.X2 = 5.5!
        Me.Line45.Y1 = 0.0!
        Me.Line45.Y2 = 0.3125!
        '
        'Line46
        '
        Me.Line46.AnchorBottom = True
        Me.Line46.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line46.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line46.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line46.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line46.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line46.LineWeight = 1.0!
        Me.Line46.Name = "Line46"
        Me.Line46.X1 = 5.8!
        Me.Line46.X2 = 5.8!
        Me.Line46.Y1 = 0.0!
        Me.Line46.Y2 = 0.3125!
        '
        'Line47
        '
        Me.Line47.AnchorBottom = True
        Me.Line47.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line47.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line47.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line47.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line47.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line47.LineWeight = 1.0!
        Me.Line47.Name = "Line47"
        Me.Line47.X1 = 6.1!
        Me.Line47.X2 = 6.1!
        Me.Line47.Y1 = 0.0!
        Me.Line47.Y2 = 0.3125!
        '
        'Line48
        '
        Me.Line48.AnchorBottom = True
        Me.Line48.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line48.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line48.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line48.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line48.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line48.LineWeight = 1.0!
        Me.Line48.Name = "Line48"
        Me.Line48.X1 = 6.4!
        Me.Line48.X2 = 6.4!
        Me.Line48.Y1 = 0.0!
        Me.Line48.Y2 = 0.3125!
        '
        'Line49
        '
        Me.Line49.AnchorBottom = True
        Me.Line49.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line49.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line49.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line49.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line49.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line49.LineWeight = 1.0!
        Me.Line49.Name = "Line49"
        Me.Line49.X1 = 6.7!
        Me.Line49.X2 = 6.7!
        Me.Line49.Y1 = 0.0!
        Me.Line49.Y2 = 0.3125!
        '
        'Line50
        '
        Me.Line50.AnchorBottom = True
        Me.Line50.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line50.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line50.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line50.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line50.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line50.LineWeight = 1.0!
        Me.Line50.Name = "Line50"
        Me.Line50.X1 = 7.0!
        Me.Line50.X2 = 7.0!
        Me.Line50.Y1 = 0.0!
        Me.Line50.Y2 = 0.3125!
        '
        'Line51
        '
        Me.Line51.AnchorBottom = True
        Me.Line51.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line51.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line51.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line51.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line51.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line51.LineWeight = 1.0!
        Me.Line51.Name = "Line51"
        Me.Line51.X1 = 7.3!
        Me.Line51.X2 = 7.3!
        Me.Line51.Y1 = 0.0!
        Me.Line51.Y2 = 0.3125!
        '
        'Line52
        '
        Me.Line52.AnchorBottom = True
        Me.Line52.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line52.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line52.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line52.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line52.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line52.LineWeight = 1.0!
        Me.Line52.Name = "Line52"
        Me.Line52.X1 = 7.6!
        Me.Line52.X2 = 7.6!
        Me.Line52.Y1 = 0.0!
        Me.Line52.Y2 = 0.3125!
        '
        'Line53
        '
        Me.Line53.AnchorBottom = True
        Me.Line53.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line53.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line53.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line53.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line53.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line53.LineWeight = 1.0!
        Me.Line53.Name = "Line53"
        Me.Line53.X1 = 7.9!
        Me.Line53.X2 = 7.9!
        Me.Line53.Y1 = 0.0!
        Me.Line53.Y2 = 0.3125!
        '
        'Line54
        '
        Me.Line54.AnchorBottom = True
        Me.Line54.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line54.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line54.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line54.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line54.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line54.LineWeight = 1.0!
        Me.Line54.Name = "Line54"
        Me.Line54.X1 = 8.2!
        Me.Line54.X2 = 8.2!
        Me.Line54.Y1 = 0.0!
        Me.Line54.Y2 = 0.3125!
        '
        'Line55
        '
        Me.Line55.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line55.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line55.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line55.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line55.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line55.LineWeight = 1.0!
        Me.Line55.Name = "Line55"
        Me.Line55.X1 = 0.0!
        Me.Line55.X2 = 9.4!
        Me.Line55.Y1 = 0.3125!
        Me.Line55.Y2 = 0.3125!
        '
        'Line56
        '
        Me.Line56.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line56.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line56.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line56.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line56.LineWeight = 1.0!
        Me.Line56.Name = "Line56"
        Me.Line56.X1 = 0.0!
        Me.Line56.X2 = 1.0!
        Me.Line56.Y1 = 0.3125!
        Me.Line56.Y2 = 0.3125!
        '
        'Line57
        '
        Me.Line57.AnchorBottom = True
        Me.Line57.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line57.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line57.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line57.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line57.LineWeight = 1.0!
        Me.Line57.Name = "Line57"
        Me.Line57.X1 = 0.0!
        Me.Line57.X2 = 0.0!
        Me.Line57.Y1 = 0.0!
        Me.Line57.Y2 = 0.3125!
        '
        'Line3
        '
        Me.Line3.AnchorBottom = True
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 8.5!
        Me.Line3.X2 = 8.5!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.3125!
        '
        'Line5
        '
        Me.Line5.AnchorBottom = True
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 8.8!
        Me.Line5.X2 = 8.8!
        Me.Line5.Y1 = 0.0!
        Me.Line5.Y2 = 0.3125!
        '
        'Line58
        '
        Me.Line58.AnchorBottom = True
        Me.Line58.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line58.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line58.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line58.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line58.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line58.LineWeight = 1.0!
        Me.Line58.Name = "Line58"
        Me.Line58.X1 = 9.1!
        Me.Line58.X2 = 9.1!
        Me.Line58.Y1 = 0.0!
        Me.Line58.Y2 = 0.3125!
        '
        'Line59
        '
        Me.Line59.AnchorBottom = True
        Me.Line59.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line59.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line59.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line59.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line59.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line59.LineWeight = 1.0!
        Me.Line59.Name = "Line59"
        Me.Line59.X1 = 9.4!
        Me.Line59.X2 = 9.4!
        Me.Line59.Y1 = 0.0!
        Me.Line59.Y2 = 0.3125!
        '
        'gfBuildingID
        '
        Me.gfBuildingID.Height = 0.0!
        Me.gfBuildingID.Name = "gfBuildingID"
        '
        'rptBookWeeklyBookings
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.04167!
        Me.Sections.Add(Me.ghBuildingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuildingID)
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).EndInit()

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
    Friend WithEvents Line60 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line61 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line58 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line59 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line62 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line63 As DataDynamics.ActiveReports.Line
End Class
