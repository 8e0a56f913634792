Partial Class frmRoomTypeEdit

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents tabDescription As System.Windows.Forms.TabPage
	Friend WithEvents lblRoomType As Common.Controls.Label
	Friend WithEvents txtDescription As System.Windows.Forms.TextBox
	Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
	Friend WithEvents txtCustomImgPath As System.Windows.Forms.TextBox
	Friend WithEvents cboDefaultDisplayImages As System.Windows.Forms.ComboBox
	Friend WithEvents rdoCustomDisplayImage As System.Windows.Forms.RadioButton
	Friend WithEvents rdoDefaultDisplayImages As System.Windows.Forms.RadioButton
	Friend WithEvents rdoNoDisplayImage As System.Windows.Forms.RadioButton
	Friend WithEvents btnRemoveCustomDisplayImage As Button
	Friend WithEvents Label3 As Label
	Friend WithEvents Label2 As Label
	Friend WithEvents Label1 As Label
	Friend WithEvents btnUploadImage As Button
	Friend WithEvents picImage As PictureBox
	Friend WithEvents opnImage As OpenFileDialog
	Friend WithEvents chkAvailableOnWeb As Common.Controls.CheckBox
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.tabDescription = New System.Windows.Forms.TabPage()
		Me.gbVirtual = New System.Windows.Forms.GroupBox()
		Me.picImage = New System.Windows.Forms.PictureBox()
		Me.btnRemoveCustomDisplayImage = New System.Windows.Forms.Button()
		Me.btnUploadImage = New System.Windows.Forms.Button()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.txtCustomImgPath = New System.Windows.Forms.TextBox()
		Me.cboDefaultDisplayImages = New System.Windows.Forms.ComboBox()
		Me.rdoCustomDisplayImage = New System.Windows.Forms.RadioButton()
		Me.rdoDefaultDisplayImages = New System.Windows.Forms.RadioButton()
		Me.rdoNoDisplayImage = New System.Windows.Forms.RadioButton()
		Me.chkAvailableOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.lblRoomType = New TELLERA.Common.Controls.Label()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.opnImage = New System.Windows.Forms.OpenFileDialog()
		Me.tabItem.SuspendLayout()
		Me.tabDescription.SuspendLayout()
		Me.gbVirtual.SuspendLayout()
		CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'tabItem
		'
		Me.tabItem.Controls.Add(Me.tabDescription)
		Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
		Me.tabItem.Size = New System.Drawing.Size(417, 375)
		'
		'btnCancel
		'
		Me.btnCancel.Location = New System.Drawing.Point(350, 391)
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(267, 391)
		'
		'tabAudit
		'
		Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
		Me.tabAudit.Size = New System.Drawing.Size(378, 142)
		'
		'chkInactive
		'
		Me.chkInactive.Location = New System.Drawing.Point(8, 391)
		'
		'mnuCheckSpelling
		'
		Me.mnuCheckSpelling.Location = New System.Drawing.Point(195, 391)
		'
		'tabDescription
		'
		Me.tabDescription.Controls.Add(Me.gbVirtual)
		Me.tabDescription.Controls.Add(Me.lblRoomType)
		Me.tabDescription.Controls.Add(Me.txtDescription)
		Me.tabDescription.Location = New System.Drawing.Point(4, 22)
		Me.tabDescription.Name = "tabDescription"
		Me.tabDescription.Size = New System.Drawing.Size(409, 349)
		Me.tabDescription.TabIndex = 2
		Me.tabDescription.Text = "Room Type"
		'
		'gbVirtual
		'
		Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		Or System.Windows.Forms.AnchorStyles.Left) _
		Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.gbVirtual.Controls.Add(Me.picImage)
		Me.gbVirtual.Controls.Add(Me.btnRemoveCustomDisplayImage)
		Me.gbVirtual.Controls.Add(Me.btnUploadImage)
		Me.gbVirtual.Controls.Add(Me.Label3)
		Me.gbVirtual.Controls.Add(Me.Label2)
		Me.gbVirtual.Controls.Add(Me.Label1)
		Me.gbVirtual.Controls.Add(Me.txtCustomImgPath)
		Me.gbVirtual.Controls.Add(Me.cboDefaultDisplayImages)
		Me.gbVirtual.Controls.Add(Me.rdoCustomDisplayImage)
		Me.gbVirtual.Controls.Add(Me.rdoDefaultDisplayImages)
		Me.gbVirtual.Controls.Add(Me.rdoNoDisplayImage)
		Me.gbVirtual.Controls.Add(Me.chkAvailableOnWeb)
		Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.gbVirtual.Location = New System.Drawing.Point(3, 38)
		Me.gbVirtual.MaximumSize = New System.Drawing.Size(403, 311)
		Me.gbVirtual.MinimumSize = New System.Drawing.Size(403, 311)
		Me.gbVirtual.Name = "gbVirtual"
		Me.gbVirtual.Size = New System.Drawing.Size(403, 311)
		Me.gbVirtual.TabIndex = 2
		Me.gbVirtual.TabStop = False
		Me.gbVirtual.Text = "Everyday User Application Settings"
		'
		'picImage
		'
		Me.picImage.Location = New System.Drawing.Point(252, 65)
		Me.picImage.Name = "picImage"
		Me.picImage.Size = New System.Drawing.Size(100, 87)
		Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.picImage.TabIndex = 11
		Me.picImage.TabStop = False
		'
		'btnRemoveCustomDisplayImage
		'
		Me.btnRemoveCustomDisplayImage.Location = New System.Drawing.Point(309, 173)
		Me.btnRemoveCustomDisplayImage.Name = "btnRemoveCustomDisplayImage"
		Me.btnRemoveCustomDisplayImage.Size = New System.Drawing.Size(62, 23)
		Me.btnRemoveCustomDisplayImage.TabIndex = 10
		Me.btnRemoveCustomDisplayImage.Text = "Remove"
		Me.btnRemoveCustomDisplayImage.UseVisualStyleBackColor = True
		'
		'btnUploadImage
		'
		Me.btnUploadImage.Location = New System.Drawing.Point(229, 173)
		Me.btnUploadImage.Name = "btnUploadImage"
		Me.btnUploadImage.Size = New System.Drawing.Size(60, 23)
		Me.btnUploadImage.TabIndex = 9
		Me.btnUploadImage.Text = "Upload"
		Me.btnUploadImage.UseVisualStyleBackColor = True
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(25, 225)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(171, 13)
		Me.Label3.TabIndex = 8
		Me.Label3.Text = "Maximum size: 300x300, PNG, JPG, or SVG"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(25, 212)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(121, 13)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "1:1 aspect ratio (square)"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(25, 199)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(162, 13)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "Suggested image specifications: "
		'
		'txtCustomImgPath
		'
		Me.txtCustomImgPath.Location = New System.Drawing.Point(28, 173)
		Me.txtCustomImgPath.Name = "txtCustomImgPath"
		Me.txtCustomImgPath.Size = New System.Drawing.Size(180, 20)
		Me.txtCustomImgPath.TabIndex = 5
		Me.txtCustomImgPath.Text = "< n o n e >"
		Me.txtCustomImgPath.Enabled = False
		'
		'cboDefaultDisplayImages
		'
		Me.cboDefaultDisplayImages.DisplayMember = "Description"
		Me.cboDefaultDisplayImages.FormattingEnabled = True
		Me.cboDefaultDisplayImages.Location = New System.Drawing.Point(28, 114)
		Me.cboDefaultDisplayImages.Name = "cboDefaultDisplayImages"
		Me.cboDefaultDisplayImages.Size = New System.Drawing.Size(180, 21)
		Me.cboDefaultDisplayImages.TabIndex = 4
		Me.cboDefaultDisplayImages.ValueMember = "DefaultImageID"
		'
		'rdoCustomDisplayImage
		'
		Me.rdoCustomDisplayImage.AutoSize = True
		Me.rdoCustomDisplayImage.ForeColor = System.Drawing.Color.Black
		Me.rdoCustomDisplayImage.Location = New System.Drawing.Point(7, 149)
		Me.rdoCustomDisplayImage.Name = "rdoCustomDisplayImage"
		Me.rdoCustomDisplayImage.Size = New System.Drawing.Size(147, 17)
		Me.rdoCustomDisplayImage.TabIndex = 3
		Me.rdoCustomDisplayImage.TabStop = True
		Me.rdoCustomDisplayImage.Text = "Use custom display image"
		Me.rdoCustomDisplayImage.UseVisualStyleBackColor = True
		'
		'rdoDefaultDisplayImages
		'
		Me.rdoDefaultDisplayImages.AutoSize = True
		Me.rdoDefaultDisplayImages.ForeColor = System.Drawing.Color.Black
		Me.rdoDefaultDisplayImages.Location = New System.Drawing.Point(7, 90)
		Me.rdoDefaultDisplayImages.Name = "rdoDefaultDisplayImages"
		Me.rdoDefaultDisplayImages.Size = New System.Drawing.Size(184, 17)
		Me.rdoDefaultDisplayImages.TabIndex = 2
		Me.rdoDefaultDisplayImages.TabStop = True
		Me.rdoDefaultDisplayImages.Text = "Select from default display images"
		Me.rdoDefaultDisplayImages.UseVisualStyleBackColor = True
		'
		'rdoNoDisplayImage
		'
		Me.rdoNoDisplayImage.AutoSize = True
		Me.rdoNoDisplayImage.Checked = True
		Me.rdoNoDisplayImage.ForeColor = System.Drawing.Color.Black
		Me.rdoNoDisplayImage.Location = New System.Drawing.Point(7, 49)
		Me.rdoNoDisplayImage.Name = "rdoNoDisplayImage"
		Me.rdoNoDisplayImage.Size = New System.Drawing.Size(108, 17)
		Me.rdoNoDisplayImage.TabIndex = 1
		Me.rdoNoDisplayImage.TabStop = True
		Me.rdoNoDisplayImage.Text = "No Display Image"
		Me.rdoNoDisplayImage.UseVisualStyleBackColor = True
		'
		'chkAvailableOnWeb
		'
		Me.chkAvailableOnWeb.AutoEllipsis = True
		Me.chkAvailableOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkAvailableOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAvailableOnWeb.Location = New System.Drawing.Point(6, 19)
		Me.chkAvailableOnWeb.Name = "chkAvailableOnWeb"
		Me.chkAvailableOnWeb.Size = New System.Drawing.Size(186, 24)
		Me.chkAvailableOnWeb.TabIndex = 0
		Me.chkAvailableOnWeb.Text = "Available to Everyday Users:"
		'
		'lblRoomType
		'
		Me.lblRoomType.AutoEllipsis = True
		Me.lblRoomType.HighlighColor = System.Drawing.Color.Empty
		Me.lblRoomType.HighlightBorder = False
		Me.lblRoomType.Location = New System.Drawing.Point(7, 11)
		Me.lblRoomType.Name = "lblRoomType"
		Me.lblRoomType.Size = New System.Drawing.Size(160, 20)
		Me.lblRoomType.TabIndex = 5
		Me.lblRoomType.Text = "Room Type:"
		Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtDescription
		'
		Me.txtDescription.Location = New System.Drawing.Point(183, 12)
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(180, 20)
		Me.txtDescription.TabIndex = 0
		Me.txtDescription.Tag = "Description"
		'
		'opnImage
		'
		Me.opnImage.DefaultExt = "JPEG"
		Me.opnImage.Filter = "PNG files (*.png)|*.png|JPG Files (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|JPE Fi" &
"les (*.jpe)|*.jpe|SVG files (*.svg)|*.svg"
		Me.opnImage.FilterIndex = 3
		Me.opnImage.RestoreDirectory = True
		Me.opnImage.Title = "Find Image"
		'
		'frmRoomTypeEdit
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.ClientSize = New System.Drawing.Size(433, 417)
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MaximumSize = New System.Drawing.Size(449, 456)
		Me.MinimumSize = New System.Drawing.Size(449, 456)
		Me.Name = "frmRoomTypeEdit"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Room Type"
		Me.tabItem.ResumeLayout(False)
		Me.tabDescription.ResumeLayout(False)
		Me.tabDescription.PerformLayout()
		Me.gbVirtual.ResumeLayout(False)
		Me.gbVirtual.PerformLayout()
		CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
