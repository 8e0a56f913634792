<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDisplayProperties As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlDisplayProperties As System.Windows.Forms.Panel
    Friend WithEvents btnCopy As TELLERA.Common.Controls.Button
    Friend WithEvents pnlUserLimit As System.Windows.Forms.Panel
    Friend WithEvents lblUserLimit As TELLERA.Common.Controls.Label
    Friend WithEvents lblUserCountLimit As TELLERA.Common.Controls.Label
    Friend WithEvents btnExport As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserBrowse))
        Me.btnExport = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.cboDisplayProperties = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlDisplayProperties = New System.Windows.Forms.Panel
        Me.btnCopy = New TELLERA.Common.Controls.Button
        Me.pnlUserLimit = New System.Windows.Forms.Panel
        Me.lblUserCountLimit = New TELLERA.Common.Controls.Label
        Me.lblUserLimit = New TELLERA.Common.Controls.Label
        Me.gbShow.SuspendLayout()
        Me.pnlDisplayProperties.SuspendLayout()
        Me.pnlUserLimit.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(424, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(424, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(424, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(424, 83)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(424, 325)
        Me.btnClose.TabIndex = 8
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(424, 197)
        Me.gbShow.TabIndex = 7
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoEllipsis = True
        Me.btnExport.Location = New System.Drawing.Point(424, 133)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 5
        Me.btnExport.Text = "E&xport"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Display:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDisplayProperties
        '
        Me.cboDisplayProperties.DisplayMember = "Description"
        Me.cboDisplayProperties.FormattingEnabled = True
        Me.cboDisplayProperties.InitialValueIsNothing = False
        Me.cboDisplayProperties.Items.AddRange(New Object() {"Event Properties", "Academic Properties"})
        Me.cboDisplayProperties.Location = New System.Drawing.Point(59, 0)
        Me.cboDisplayProperties.Name = "cboDisplayProperties"
        Me.cboDisplayProperties.PreventDropDown = False
        Me.cboDisplayProperties.SelectNothingFlag = False
        Me.cboDisplayProperties.Size = New System.Drawing.Size(137, 21)
        Me.cboDisplayProperties.TabIndex = 0
        Me.cboDisplayProperties.Text = "Event Properties"
        Me.cboDisplayProperties.ValueMember = "ID"
        '
        'pnlDisplayProperties
        '
        Me.pnlDisplayProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDisplayProperties.Controls.Add(Me.cboDisplayProperties)
        Me.pnlDisplayProperties.Controls.Add(Me.Label1)
        Me.pnlDisplayProperties.Location = New System.Drawing.Point(8, 34)
        Me.pnlDisplayProperties.Name = "pnlDisplayProperties"
        Me.pnlDisplayProperties.Size = New System.Drawing.Size(408, 27)
        Me.pnlDisplayProperties.TabIndex = 9
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.AutoEllipsis = True
        Me.btnCopy.Location = New System.Drawing.Point(424, 158)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 6
        Me.btnCopy.Text = "&Copy"
        '
        'pnlUserLimit
        '
        Me.pnlUserLimit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUserLimit.Controls.Add(Me.lblUserCountLimit)
        Me.pnlUserLimit.Controls.Add(Me.lblUserLimit)
        Me.pnlUserLimit.Location = New System.Drawing.Point(8, 7)
        Me.pnlUserLimit.Name = "pnlUserLimit"
        Me.pnlUserLimit.Size = New System.Drawing.Size(408, 27)
        Me.pnlUserLimit.TabIndex = 10
        '
        'lblUserCountLimit
        '
        Me.lblUserCountLimit.AutoEllipsis = True
        Me.lblUserCountLimit.AutoSize = True
        Me.lblUserCountLimit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUserCountLimit.HighlightBorder = False
        Me.lblUserCountLimit.Location = New System.Drawing.Point(98, 5)
        Me.lblUserCountLimit.Name = "lblUserCountLimit"
        Me.lblUserCountLimit.Size = New System.Drawing.Size(43, 13)
        Me.lblUserCountLimit.TabIndex = 73
        Me.lblUserCountLimit.Text = "0 Users"
        Me.lblUserCountLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserLimit
        '
        Me.lblUserLimit.AutoEllipsis = True
        Me.lblUserLimit.AutoSize = True
        Me.lblUserLimit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUserLimit.HighlightBorder = False
        Me.lblUserLimit.Location = New System.Drawing.Point(0, 5)
        Me.lblUserLimit.Name = "lblUserLimit"
        Me.lblUserLimit.Size = New System.Drawing.Size(96, 13)
        Me.lblUserLimit.TabIndex = 8
        Me.lblUserLimit.Text = "User License Limit:"
        Me.lblUserLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmUserBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(504, 352)
        Me.Controls.Add(Me.pnlUserLimit)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.pnlDisplayProperties)
        Me.Controls.Add(Me.btnExport)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(432, 384)
        Me.Name = "frmUserBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Users"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnExport, 0)
        Me.Controls.SetChildIndex(Me.pnlDisplayProperties, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.pnlUserLimit, 0)
        Me.gbShow.ResumeLayout(False)
        Me.pnlDisplayProperties.ResumeLayout(False)
        Me.pnlDisplayProperties.PerformLayout()
        Me.pnlUserLimit.ResumeLayout(False)
        Me.pnlUserLimit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
