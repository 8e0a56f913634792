Partial Class frmFloorPlanIndicatorEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents opnImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnBrowse As TELLERA.Common.Controls.SearchButton
    Friend WithEvents btnBrowseSecondary As TELLERA.Common.Controls.SearchButton
    Friend WithEvents picSecondaryImage As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFloorPlanIndicatorEdit))
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.btnBrowse = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.opnImage = New System.Windows.Forms.OpenFileDialog()
        Me.btnBrowseSecondary = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.picSecondaryImage = New System.Windows.Forms.PictureBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSecondaryImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(485, 244)
        Me.tabItem.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(418, 260)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(335, 260)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 260)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(263, 260)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.btnBrowseSecondary)
        Me.tabDescription.Controls.Add(Me.picSecondaryImage)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.btnBrowse)
        Me.tabDescription.Controls.Add(Me.picImage)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(477, 218)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "FloorPlanIndicator"
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBrowse.Image = CType(resources.GetObject("btnBrowse.Image"), System.Drawing.Image)
        Me.btnBrowse.Location = New System.Drawing.Point(443, 35)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'picImage
        '
        Me.picImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picImage.Location = New System.Drawing.Point(117, 35)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(320, 84)
        Me.picImage.TabIndex = 10
        Me.picImage.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Image:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(117, 9)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(320, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'opnImage
        '
        Me.opnImage.DefaultExt = "JPEG"
        Me.opnImage.Filter = "PNG files (*.png)|*.png|JPG Files (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|JPE F" & _
            "iles (*.jpe)|*.jpe|JFIF Files (*.jfif)|*.jfif|SVG files (*.svg)|*.svg"
        Me.opnImage.FilterIndex = 3
        Me.opnImage.RestoreDirectory = True
        Me.opnImage.Title = "Find Image"
        '
        'btnBrowseSecondary
        '
        Me.btnBrowseSecondary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseSecondary.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBrowseSecondary.Image = CType(resources.GetObject("btnBrowseSecondary.Image"), System.Drawing.Image)
        Me.btnBrowseSecondary.Location = New System.Drawing.Point(443, 125)
        Me.btnBrowseSecondary.Name = "btnBrowseSecondary"
        Me.btnBrowseSecondary.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowseSecondary.TabIndex = 2
        Me.btnBrowseSecondary.UseVisualStyleBackColor = True
        '
        'picSecondaryImage
        '
        Me.picSecondaryImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSecondaryImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSecondaryImage.Location = New System.Drawing.Point(117, 125)
        Me.picSecondaryImage.Name = "picSecondaryImage"
        Me.picSecondaryImage.Size = New System.Drawing.Size(320, 84)
        Me.picSecondaryImage.TabIndex = 13
        Me.picSecondaryImage.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Secondary Image:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmFloorPlanIndicatorEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(501, 289)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(517, 325)
        Me.Name = "frmFloorPlanIndicatorEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Floor Plan Indicator"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSecondaryImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
