<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptBanquetEventOrderUDFs
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBanquetEventOrderUDFs))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtField = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtValue, Me.txtField})
        Me.Detail.Height = 0.2076389!
        Me.Detail.Name = "Detail"
        '
        'txtValue
        '
        Me.txtValue.CanShrink = True
        Me.txtValue.DataField = "Value"
        Me.txtValue.Height = 0.1875!
        Me.txtValue.Left = 1.875!
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Style = "font-size: 8pt"
        Me.txtValue.Text = "Value"
        Me.txtValue.Top = 0.0!
        Me.txtValue.Width = 4.125!
        '
        'txtField
        '
        Me.txtField.CanShrink = True
        Me.txtField.DataField = "Field"
        Me.txtField.Height = 0.1875!
        Me.txtField.Left = 0.0!
        Me.txtField.Name = "txtField"
        Me.txtField.Style = "font-size: 8pt; font-weight: bold"
        Me.txtField.Text = "Field"
        Me.txtField.Top = 0.0!
        Me.txtField.Width = 1.875!
        '
        'rptBanquetEventOrderUDFs
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.010417!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: no" & _
                        "rmal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                        "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtField As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValue As DataDynamics.ActiveReports.TextBox
End Class
