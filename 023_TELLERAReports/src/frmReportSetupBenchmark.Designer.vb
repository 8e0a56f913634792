Option Compare Binary
Option Explicit On
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReportSetupBenchmark
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Required by the Microsoft Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.numDaysOpenPerWeek = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.numHoursOpenPerDay = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnExport = New TELLERA.Common.Controls.Button()
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.TabIndex = 4
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.TabIndex = 5
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.numHoursOpenPerDay)
        Me.tabOptions.Controls.Add(Me.Label3)
        Me.tabOptions.Controls.Add(Me.numDaysOpenPerWeek)
        Me.tabOptions.Controls.Add(Me.Label2)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(13, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Days Open Per Week:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numDaysOpenPerWeek
        '
        Me.numDaysOpenPerWeek.DecimalPlaces = 0
        Me.numDaysOpenPerWeek.DefaultValue = 5.0R
        Me.numDaysOpenPerWeek.Location = New System.Drawing.Point(133, 10)
        Me.numDaysOpenPerWeek.MaximumValue = 7.0R
        Me.numDaysOpenPerWeek.MinimumValue = 5.0R
        Me.numDaysOpenPerWeek.Name = "numDaysOpenPerWeek"
        Me.numDaysOpenPerWeek.Nullable = False
        Me.numDaysOpenPerWeek.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Normal
        Me.numDaysOpenPerWeek.Size = New System.Drawing.Size(55, 20)
        Me.numDaysOpenPerWeek.TabIndex = 1
        Me.numDaysOpenPerWeek.Tag = "DaysOpenPerWeek"
        Me.numDaysOpenPerWeek.Text = "7"
        Me.numDaysOpenPerWeek.Value = 7.0R
        '
        'numHoursOpenPerDay
        '
        Me.numHoursOpenPerDay.DecimalPlaces = 0
        Me.numHoursOpenPerDay.DefaultValue = 5.0R
        Me.numHoursOpenPerDay.Location = New System.Drawing.Point(133, 36)
        Me.numHoursOpenPerDay.MaximumValue = 24.0R
        Me.numHoursOpenPerDay.MinimumValue = 1.0R
        Me.numHoursOpenPerDay.Name = "numHoursOpenPerDay"
        Me.numHoursOpenPerDay.Nullable = False
        Me.numHoursOpenPerDay.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Normal
        Me.numHoursOpenPerDay.Size = New System.Drawing.Size(55, 20)
        Me.numHoursOpenPerDay.TabIndex = 3
        Me.numHoursOpenPerDay.Tag = "HoursOpenPerDay"
        Me.numHoursOpenPerDay.Text = "10"
        Me.numHoursOpenPerDay.Value = 10.0R
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(13, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Hours Open Per Day:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoEllipsis = True
        Me.btnExport.Location = New System.Drawing.Point(187, 304)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 2
        Me.btnExport.Text = "&Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'frmReportSetupBenchmark
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 331)
        Me.Controls.Add(Me.btnExport)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupBenchmark"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Benchmark Report"
        Me.Controls.SetChildIndex(Me.btnExport, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.tabOptions.PerformLayout()
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents numHoursOpenPerDay As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents numDaysOpenPerWeek As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnExport As TELLERA.Common.Controls.Button
End Class
