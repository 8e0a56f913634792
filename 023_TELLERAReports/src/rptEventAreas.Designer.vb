Imports System.ComponentModel
Imports DataDynamics.ActiveReports
Imports System.Drawing
Imports DataDynamics.ActiveReports.Document


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptEventAreas
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        '
        'This call is required by the ActiveReports Designer.
        '
        InitializeComponent()
        '
        'Add any initialization after the InitializeComponent() call.
        '
    End Sub

    'ActiveReports overrides dispose to clean up the component list. 
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub


    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer 
    'Do not modify it using the code editor.
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptEventAreas))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnCount = 6
        Me.Detail1.ColumnDirection = DataDynamics.ActiveReports.ColumnDirection.AcrossDown
        Me.Detail1.ColumnSpacing = 0
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoomDescription})
        Me.Detail1.Height = 0.1875!
        Me.Detail1.Name = "Detail1"
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.CanShrink = True
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.166!
        Me.txtRoomDescription.Left = 0!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "font-size: 8pt"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0!
        Me.txtRoomDescription.Width = 1.395!
        '
        'rptEventAreas
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.5!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" & _
                    "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
