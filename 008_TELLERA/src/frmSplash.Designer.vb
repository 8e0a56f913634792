<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents picTELLERA As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblMessage As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents tmrConnect As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.picTELLERA = New System.Windows.Forms.PictureBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.lblMessage = New TELLERA.Common.Controls.Label()
        Me.tmrConnect = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        CType(Me.picTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picTELLERA
        '
        Me.picTELLERA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTELLERA.Image = CType(resources.GetObject("picTELLERA.Image"), System.Drawing.Image)
        Me.picTELLERA.Location = New System.Drawing.Point(0, 0)
        Me.picTELLERA.Name = "picTELLERA"
        Me.picTELLERA.Size = New System.Drawing.Size(532, 211)
        Me.picTELLERA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTELLERA.TabIndex = 12
        Me.picTELLERA.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(296, 214)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "© 1995-2018 TELLERA Software, LLC."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMessage
        '
        Me.lblMessage.AutoEllipsis = True
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblMessage.HighlightBorder = False
        Me.lblMessage.Location = New System.Drawing.Point(68, 231)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(372, 16)
        Me.lblMessage.TabIndex = 17
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrConnect
        '
        Me.tmrConnect.Enabled = True
        Me.tmrConnect.Interval = 1
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 202)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(532, 50)
        Me.Label1.TabIndex = 18
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSplash
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(532, 252)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.picTELLERA)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELLERA"
        CType(Me.picTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
