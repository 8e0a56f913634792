<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupNoOptions
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblExcludeCities As TELLERA.Common.Controls.Label
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
    Friend WithEvents btnAnalyze As TELLERA.Common.Controls.Button
    Friend WithEvents txtExcludeCities As TextBox


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblExcludeCities = New TELLERA.Common.Controls.Label()
        Me.txtExcludeCities = New System.Windows.Forms.TextBox()
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.btnAnalyze = New TELLERA.Common.Controls.Button()
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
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
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.txtExcludeCities)
        Me.tabDateRange.Controls.Add(Me.lblExcludeCities)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblStartingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblEndingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblExcludeCities, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtExcludeCities, 0)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.TabIndex = 3
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(540, 220)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 220)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lblExcludeCities
        '
        Me.lblExcludeCities.AutoEllipsis = True
        Me.lblExcludeCities.HighlightBorder = False
        Me.lblExcludeCities.Location = New System.Drawing.Point(4, 140)
        Me.lblExcludeCities.Name = "lblExcludeCities"
        Me.lblExcludeCities.Size = New System.Drawing.Size(100, 23)
        Me.lblExcludeCities.TabIndex = 8
        Me.lblExcludeCities.Text = "Exclude Cities:"
        Me.lblExcludeCities.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblExcludeCities.Visible = False
        '
        'txtExcludeCities
        '
        Me.txtExcludeCities.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExcludeCities.Location = New System.Drawing.Point(116, 140)
        Me.txtExcludeCities.Name = "txtExcludeCities"
        Me.txtExcludeCities.Size = New System.Drawing.Size(416, 20)
        Me.txtExcludeCities.TabIndex = 8
        Me.txtExcludeCities.Visible = False
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(177, 304)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 2
        Me.btnView.Text = "&View"
        Me.btnView.UseVisualStyleBackColor = True
        Me.btnView.Visible = False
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
        Me.btnAnalyze.Visible = False
        '
        'frmReportSetupNoOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.Controls.Add(Me.btnAnalyze)
        Me.Controls.Add(Me.btnView)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupNoOptions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.btnView, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.btnAnalyze, 0)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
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
