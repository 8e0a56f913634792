<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSQL
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtSQL As System.Windows.Forms.TextBox
    Friend WithEvents tabSQL As System.Windows.Forms.TabControl
    Friend WithEvents tabResults As System.Windows.Forms.TabPage
    Friend WithEvents tabMessages As System.Windows.Forms.TabPage
    Friend WithEvents imgImages As System.Windows.Forms.ImageList
    Friend WithEvents txtMessages As System.Windows.Forms.TextBox
    Friend WithEvents splSplitter As System.Windows.Forms.Splitter

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSQL))
        Me.txtSQL = New System.Windows.Forms.TextBox()
        Me.tabSQL = New System.Windows.Forms.TabControl()
        Me.tabResults = New System.Windows.Forms.TabPage()
        Me.tabMessages = New System.Windows.Forms.TabPage()
        Me.txtMessages = New System.Windows.Forms.TextBox()
        Me.imgImages = New System.Windows.Forms.ImageList(Me.components)
        Me.splSplitter = New System.Windows.Forms.Splitter()
        Me.tabSQL.SuspendLayout()
        Me.tabMessages.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSQL
        '
        Me.txtSQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSQL.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQL.Location = New System.Drawing.Point(0, 0)
        Me.txtSQL.Multiline = True
        Me.txtSQL.Name = "txtSQL"
        Me.txtSQL.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSQL.Size = New System.Drawing.Size(632, 186)
        Me.txtSQL.TabIndex = 0
        Me.txtSQL.WordWrap = False
        '
        'tabSQL
        '
        Me.tabSQL.Controls.Add(Me.tabResults)
        Me.tabSQL.Controls.Add(Me.tabMessages)
        Me.tabSQL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabSQL.ImageList = Me.imgImages
        Me.tabSQL.Location = New System.Drawing.Point(0, 186)
        Me.tabSQL.Name = "tabSQL"
        Me.tabSQL.SelectedIndex = 0
        Me.tabSQL.Size = New System.Drawing.Size(632, 232)
        Me.tabSQL.TabIndex = 3
        Me.tabSQL.Visible = False
        '
        'tabResults
        '
        Me.tabResults.ImageIndex = 0
        Me.tabResults.Location = New System.Drawing.Point(4, 23)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.Size = New System.Drawing.Size(624, 205)
        Me.tabResults.TabIndex = 0
        Me.tabResults.Text = "Results"
        '
        'tabMessages
        '
        Me.tabMessages.Controls.Add(Me.txtMessages)
        Me.tabMessages.ImageIndex = 1
        Me.tabMessages.Location = New System.Drawing.Point(4, 23)
        Me.tabMessages.Name = "tabMessages"
        Me.tabMessages.Size = New System.Drawing.Size(624, 205)
        Me.tabMessages.TabIndex = 1
        Me.tabMessages.Text = "Messages"
        '
        'txtMessages
        '
        Me.txtMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessages.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessages.Location = New System.Drawing.Point(0, 0)
        Me.txtMessages.Multiline = True
        Me.txtMessages.Name = "txtMessages"
        Me.txtMessages.ReadOnly = True
        Me.txtMessages.Size = New System.Drawing.Size(624, 205)
        Me.txtMessages.TabIndex = 1
        '
        'imgImages
        '
        Me.imgImages.ImageStream = CType(resources.GetObject("imgImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imgImages.Images.SetKeyName(0, "properties16.gif")
        Me.imgImages.Images.SetKeyName(1, "comment16.gif")
        '
        'splSplitter
        '
        Me.splSplitter.BackColor = System.Drawing.SystemColors.ControlDark
        Me.splSplitter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splSplitter.Location = New System.Drawing.Point(0, 181)
        Me.splSplitter.Name = "splSplitter"
        Me.splSplitter.Size = New System.Drawing.Size(632, 5)
        Me.splSplitter.TabIndex = 4
        Me.splSplitter.TabStop = False
        Me.splSplitter.Visible = False
        '
        'frmSQL
        '
        Me.ClientSize = New System.Drawing.Size(632, 418)
        Me.Controls.Add(Me.splSplitter)
        Me.Controls.Add(Me.txtSQL)
        Me.Controls.Add(Me.tabSQL)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSQL"
        Me.Text = "Query"
        Me.tabSQL.ResumeLayout(False)
        Me.tabMessages.ResumeLayout(False)
        Me.tabMessages.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
