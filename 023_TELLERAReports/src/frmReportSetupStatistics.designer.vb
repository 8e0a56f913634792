Partial Class frmReportSetupStatistics
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents chkShowZeroQuantities As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnAnalyze As TELLERA.Common.Controls.Button
    Friend WithEvents chkDisplayChart As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowInactiveResources As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeReportCriteria As TELLERA.Common.Controls.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkIncludeReportCriteria = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowZeroQuantities = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnAnalyze = New TELLERA.Common.Controls.Button()
        Me.chkDisplayChart = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowInactiveResources = New TELLERA.Common.Controls.CheckBox(Me.components)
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
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkShowInactiveResources)
        Me.tabOptions.Controls.Add(Me.chkDisplayChart)
        Me.tabOptions.Controls.Add(Me.chkShowZeroQuantities)
        Me.tabOptions.Controls.Add(Me.chkIncludeReportCriteria)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Visible = True
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'chkIncludeReportCriteria
        '
        Me.chkIncludeReportCriteria.AutoEllipsis = True
        Me.chkIncludeReportCriteria.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeReportCriteria.Location = New System.Drawing.Point(8, 8)
        Me.chkIncludeReportCriteria.Name = "chkIncludeReportCriteria"
        Me.chkIncludeReportCriteria.Size = New System.Drawing.Size(154, 24)
        Me.chkIncludeReportCriteria.TabIndex = 0
        Me.chkIncludeReportCriteria.Tag = "IncludeReportCriteria"
        Me.chkIncludeReportCriteria.Text = "Include Report Criteria:"
        '
        'chkShowZeroQuantities
        '
        Me.chkShowZeroQuantities.AutoEllipsis = True
        Me.chkShowZeroQuantities.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowZeroQuantities.Location = New System.Drawing.Point(8, 34)
        Me.chkShowZeroQuantities.Name = "chkShowZeroQuantities"
        Me.chkShowZeroQuantities.Size = New System.Drawing.Size(154, 24)
        Me.chkShowZeroQuantities.TabIndex = 1
        Me.chkShowZeroQuantities.Tag = "ShowZeroQuantities"
        Me.chkShowZeroQuantities.Text = "Show Zero Quantities:"
        Me.chkShowZeroQuantities.Visible = False
        '
        'btnAnalyze
        '
        Me.btnAnalyze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnalyze.AutoEllipsis = True
        Me.btnAnalyze.Location = New System.Drawing.Point(177, 302)
        Me.btnAnalyze.Name = "btnAnalyze"
        Me.btnAnalyze.Size = New System.Drawing.Size(75, 23)
        Me.btnAnalyze.TabIndex = 6
        Me.btnAnalyze.Text = "&Analyze"
        Me.btnAnalyze.UseVisualStyleBackColor = True
        '
        'chkDisplayChart
        '
        Me.chkDisplayChart.AutoEllipsis = True
        Me.chkDisplayChart.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayChart.Location = New System.Drawing.Point(8, 61)
        Me.chkDisplayChart.Name = "chkDisplayChart"
        Me.chkDisplayChart.Size = New System.Drawing.Size(154, 24)
        Me.chkDisplayChart.TabIndex = 2
        Me.chkDisplayChart.Tag = "DisplayChart"
        Me.chkDisplayChart.Text = "Display Chart"
        Me.chkDisplayChart.Visible = False
        '
        'chkShowInactiveResources
        '
        Me.chkShowInactiveResources.AutoEllipsis = True
        Me.chkShowInactiveResources.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowInactiveResources.Location = New System.Drawing.Point(8, 88)
        Me.chkShowInactiveResources.Name = "chkShowInactiveResources"
        Me.chkShowInactiveResources.Size = New System.Drawing.Size(154, 24)
        Me.chkShowInactiveResources.TabIndex = 3
        Me.chkShowInactiveResources.Tag = "ShowInactiveResources"
        Me.chkShowInactiveResources.Text = "Show Inactive Resources:"
        Me.chkShowInactiveResources.Visible = False
        '
        'frmReportSetupStatistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.Controls.Add(Me.btnAnalyze)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupStatistics"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.btnAnalyze, 0)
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

End Class
