Partial Class frmCustomMain
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lvwReport As TELLERA.Common.Controls.ListView
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnRun As TELLERA.Common.Controls.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomMain))
        Me.lvwReport = New TELLERA.Common.Controls.ListView()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnRun = New TELLERA.Common.Controls.Button()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Help.chm"
        '
        'lvwReport
        '
        Me.lvwReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwReport.AutoSizeColumnHeaders = True
        Me.lvwReport.ColorColumns = ""
        Me.lvwReport.ColorColumnWidth = 0.0R
        Me.lvwReport.ColumnsVisible = 1
        Me.lvwReport.DataSource = Nothing
        Me.lvwReport.DateColumns = ""
        Me.lvwReport.DateFormat = Nothing
        Me.lvwReport.DecimalColumns = ""
        Me.lvwReport.DecimalPlaces = 2
        Me.lvwReport.FullRowSelect = True
        Me.lvwReport.GroupBrowse = False
        Me.lvwReport.HideSelection = False
        Me.lvwReport.Location = New System.Drawing.Point(8, 8)
        Me.lvwReport.MoneyColumns = ""
        Me.lvwReport.MultiSelect = False
        Me.lvwReport.MultiSelectSimple = False
        Me.lvwReport.Name = "lvwReport"
        Me.lvwReport.Navigator = False
        Me.lvwReport.NavigatorNode = Nothing
        Me.lvwReport.PercentColumns = ""
        Me.lvwReport.Size = New System.Drawing.Size(488, 252)
        Me.lvwReport.TabIndex = 0
        Me.lvwReport.TimeColumns = ""
        Me.lvwReport.TimeFormat = Nothing
        Me.lvwReport.UseCompatibleStateImageBehavior = False
        Me.lvwReport.View = System.Windows.Forms.View.Details
        Me.lvwReport.WeekdayColumns = ""
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(508, 237)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'btnRun
        '
        Me.btnRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRun.AutoEllipsis = True
        Me.btnRun.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRun.Location = New System.Drawing.Point(508, 8)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(75, 23)
        Me.btnRun.TabIndex = 5
        Me.btnRun.Text = "&Open"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblVersion.Location = New System.Drawing.Point(8, 264)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(210, 16)
        Me.lblVersion.TabIndex = 6
        Me.lblVersion.Text = "Version"
        '
        'frmCustomMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(592, 282)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lvwReport)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Other/No_Help.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCustomMain"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "TELLERA Glance"
        Me.ResumeLayout(False)

    End Sub

End Class
