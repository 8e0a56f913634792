Imports TELLERA.Common
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptWebUsersWebTemplates
  Inherits DataDynamics.ActiveReports.ActiveReport

#Region " ActiveReports Designer generated code "

  Public Sub New()
    MyBase.New()

    'This call is required by the ActiveReports Designer
    InitializeComponent()
    
  End Sub

  'ActiveReports overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by the ActiveReports Designer
  'It can be modified using the ActiveReports Designer.
  Private WithEvents Detail As DataDynamics.ActiveReports.Detail
  Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
  Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebUsersWebTemplates))
    Me.Detail = New DataDynamics.ActiveReports.Detail()
    Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
    CType(Me.txtDescription,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me,System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'Detail
    '
    Me.Detail.CanShrink = true
    Me.Detail.ColumnSpacing = 0!
    Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription})
    Me.Detail.Height = 0.1875!
    Me.Detail.Name = "Detail"
    '
    'txtDescription
    '
    Me.txtDescription.Border.BottomColor = System.Drawing.Color.Black
    Me.txtDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDescription.Border.LeftColor = System.Drawing.Color.Black
    Me.txtDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDescription.Border.RightColor = System.Drawing.Color.Black
    Me.txtDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDescription.Border.TopColor = System.Drawing.Color.Black
    Me.txtDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDescription.DataField = "Description"
    Me.txtDescription.Height = 0.1875!
    Me.txtDescription.Left = 0!
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Style = "ddo-char-set: 0; font-size: 8pt; "
    Me.txtDescription.Text = "Description"
    Me.txtDescription.Top = 0!
    Me.txtDescription.Width = 2!
    '
    'rptWebUsersWebTemplates
    '
    Me.MasterReport = false
    Me.PageSettings.PaperHeight = 11!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 2.25!
    Me.Sections.Add(Me.Detail)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: n"& _ 
            "ormal; font-size: 10pt; color: Black; ", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita"& _ 
            "lic; ", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
    CType(Me.txtDescription,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me,System.ComponentModel.ISupportInitialize).EndInit()

  End Sub

#End Region
  
End Class
