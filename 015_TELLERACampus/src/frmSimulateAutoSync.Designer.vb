<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSimulateAutoSync
    Inherits TELLERA.Common.BaseObjects.GenericForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSimulateAutoSync))
        Me.prgOptimize = New System.Windows.Forms.ProgressBar()
        Me.bwOptimize = New System.ComponentModel.BackgroundWorker()
        Me.tmrOptimize = New System.Windows.Forms.Timer(Me.components)
        Me.picTELLERAClock = New System.Windows.Forms.PictureBox()
        Me.lblProgress = New TELLERA.Common.Controls.Label()
        CType(Me.picTELLERAClock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'prgOptimize
        '
        Me.prgOptimize.Location = New System.Drawing.Point(60, 5)
        Me.prgOptimize.Maximum = 1000
        Me.prgOptimize.Name = "prgOptimize"
        Me.prgOptimize.Size = New System.Drawing.Size(310, 22)
        Me.prgOptimize.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.prgOptimize.TabIndex = 0
        '
        'tmrOptimize
        '
        Me.tmrOptimize.Enabled = True
        Me.tmrOptimize.Interval = 1
        '
        'picTELLERAClock
        '
        Me.picTELLERAClock.Image = CType(resources.GetObject("picTELLERAClock.Image"), System.Drawing.Image)
        Me.picTELLERAClock.Location = New System.Drawing.Point(2, 0)
        Me.picTELLERAClock.Name = "picTELLERAClock"
        Me.picTELLERAClock.Size = New System.Drawing.Size(52, 43)
        Me.picTELLERAClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTELLERAClock.TabIndex = 2
        Me.picTELLERAClock.TabStop = False
        '
        'lblProgress
        '
        Me.lblProgress.AutoEllipsis = True
        Me.lblProgress.HighlightBorder = False
        Me.lblProgress.Location = New System.Drawing.Point(60, 30)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(310, 13)
        Me.lblProgress.TabIndex = 120
        Me.lblProgress.Text = "Initializing..."
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProgress.Visible = False
        '
        'frmOptimizeProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(378, 50)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.picTELLERAClock)
        Me.Controls.Add(Me.prgOptimize)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(0, 0)
        Me.Name = "frmOptimizeProgress"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Optimizing"
        CType(Me.picTELLERAClock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prgOptimize As System.Windows.Forms.ProgressBar
    Friend WithEvents bwOptimize As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmrOptimize As System.Windows.Forms.Timer
    Friend WithEvents picTELLERAClock As System.Windows.Forms.PictureBox
    Friend WithEvents lblProgress As TELLERA.Common.Controls.Label

End Class
