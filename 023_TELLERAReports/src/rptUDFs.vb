''' <summary>
''' Two-column listing bound to the "Field" and "Value" columns. The header labels and rule print
''' once per group. The 4.25 inch print width matches the rule's width.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptUDFs
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the Active Reports Designer
    'DO NOT MODIFY THE FOLLOWING PROCEDURE IN CODE VIEW
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Detail text boxes refill per row from their DataField columns; spans 0.062+2.042 and
    ''' 2.177+1.948 end by 4.125 inches, inside the print width.
    ''' </summary>
    Friend WithEvents txtField As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValue As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The rule sits at 0.1875 inches, under the 0.188-inch labels, inside the 0.1979-inch header.
    ''' </summary>
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    ''' <summary>
    ''' The footer holds no controls, so its 0.083-inch height only adds a gap after each group.
    ''' </summary>
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Public Sub New()
        ' The base report must exist before InitializeComponent adds sections and styles.
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReports overrides Dispose to clean up the report's resource usage
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer
    'Do not modify it using the code editor.
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptUDFs))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtField = New DataDynamics.ActiveReports.TextBox
        Me.txtValue = New DataDynamics.ActiveReports.TextBox
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField, Me.txtValue})
        Me.Detail1.Height = 0.1875!
        Me.Detail1.Name = "Detail1"
        '
        'txtField
        '
        Me.txtField.DataField = "Field"
        Me.txtField.Height = 0.1875!
        Me.txtField.Left = 0.062!
        Me.txtField.Name = "txtField"
        Me.txtField.Style = "font-size: 8pt"
        Me.txtField.Text = "Field"
        Me.txtField.Top = 0.0!
        Me.txtField.Width = 2.042!
        '
        'txtValue
        '
        Me.txtValue.DataField = "Value"
        Me.txtValue.Height = 0.1875!
        Me.txtValue.Left = 2.177!
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Style = "font-size: 8pt"
        Me.txtValue.Text = "Value"
        Me.txtValue.Top = 0.0!
        Me.txtValue.Width = 1.948!
        '
        'Label8
        '
        Me.Label8.Height = 0.188!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.052!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold"
        Me.Label8.Text = "Field"
        Me.Label8.Top = 0.0!
        Me.Label8.Width = 2.052!
        '
        'Label9
        '
        Me.Label9.Height = 0.188!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 2.177!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold"
        Me.Label9.Text = "Value"
        Me.Label9.Top = 0.0!
        Me.Label9.Width = 1.948!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.1875!
        Me.Line5.Width = 4.25!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 4.25!
        Me.Line5.Y1 = 0.1875!
        Me.Line5.Y2 = 0.1875!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label8, Me.Label9, Me.Line5})
        Me.GroupHeader1.Height = 0.1979167!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.08333334!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rptUDFs
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.25!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" & _
                    "-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
