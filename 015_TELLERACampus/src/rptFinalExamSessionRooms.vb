''' <summary>
''' Embedded report: MasterReport is False, and PrintWidth stays just wider than the 2.9375-inch
''' text box, so each room prints as one fixed-width line.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptFinalExamSessionRooms
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The constructor must call InitializeComponent, which builds the Detail section and binds its
    ''' text box to the RoomDescription field.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Active Reports Designer
    'Do not modify the following procedure using the Code Editor.
    'it can be modified using the Active Reports Designer.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True and the container exists.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptFinalExamSessionRooms))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoomDescription})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.Border.BottomColor = System.Drawing.Color.Black
        Me.txtRoomDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoomDescription.Border.LeftColor = System.Drawing.Color.Black
        Me.txtRoomDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoomDescription.Border.RightColor = System.Drawing.Color.Black
        Me.txtRoomDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoomDescription.Border.TopColor = System.Drawing.Color.Black
        Me.txtRoomDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 0!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "ddo-char-set: 1; font-size: 10pt; "
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0!
        Me.txtRoomDescription.Width = 2.9375!
        '
        'rptFinalExamSessionRooms
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 2.947917!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" & _
                    "al; font-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic" & _
                    "; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' The Detail section matches this box's 0.1875-inch height, and CanShrink lets the section
    ''' shrink below it.
    ''' </summary>
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
End Class
