<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptRoomCardQRCode
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogoLeft As DataDynamics.ActiveReports.Picture
    Friend WithEvents picLogoRight As DataDynamics.ActiveReports.Picture
    Friend WithEvents picQRCode As DataDynamics.ActiveReports.Picture

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomCardQRCode))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.picLogoLeft = New DataDynamics.ActiveReports.Picture()
        Me.picLogoRight = New DataDynamics.ActiveReports.Picture()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.picQRCode = New DataDynamics.ActiveReports.Picture()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox()
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picQRCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.CanShrink = True
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picLogoLeft, Me.picLogoRight})
        Me.PageHeader.Height = 0.844!
        Me.PageHeader.Name = "PageHeader"
        '
        'picLogoLeft
        '
        Me.picLogoLeft.Height = 0.8333!
        Me.picLogoLeft.ImageData = Nothing
        Me.picLogoLeft.Left = 0.0625!
        Me.picLogoLeft.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picLogoLeft.Name = "picLogoLeft"
        Me.picLogoLeft.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.picLogoLeft.Top = 0.0!
        Me.picLogoLeft.Visible = False
        Me.picLogoLeft.Width = 1.4688!
        '
        'picLogoRight
        '
        Me.picLogoRight.Height = 0.8333!
        Me.picLogoRight.ImageData = Nothing
        Me.picLogoRight.Left = 5.9375!
        Me.picLogoRight.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picLogoRight.Name = "picLogoRight"
        Me.picLogoRight.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.picLogoRight.Top = 0.0!
        Me.picLogoRight.Visible = False
        Me.picLogoRight.Width = 1.4688!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picQRCode, Me.txtLocation})
        Me.Detail.Height = 5.386!
        Me.Detail.Name = "Detail"
        Me.Detail.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'picQRCode
        '
        Me.picQRCode.Height = 4.0!
        Me.picQRCode.ImageData = Nothing
        Me.picQRCode.Left = 1.666!
        Me.picQRCode.Name = "picQRCode"
        Me.picQRCode.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.picQRCode.Top = 1.386!
        Me.picQRCode.Width = 4.0!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.3125!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.Height = 0.4375!
        Me.txtLocation.Left = 0.031!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 26pt; font-weight: bold; text-align: center"
        Me.txtLocation.Text = "RoomDescription"
        Me.txtLocation.Top = 0.625!
        Me.txtLocation.Width = 7.375!
        '
        'rptRoomCardQRCode
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weigh" &
            "t: normal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style:" &
            " italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picQRCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
