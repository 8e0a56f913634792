<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents lblVersion As System.Windows.Forms.LinkLabel
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents Label2 As Common.Controls.Label
    Friend WithEvents btnOK As Common.Controls.Button
    Friend WithEvents btnCancel As Common.Controls.Button
    Friend WithEvents Label3 As Common.Controls.Label
    Friend WithEvents picGeneric As System.Windows.Forms.PictureBox
    Friend WithEvents picProfessional As System.Windows.Forms.PictureBox
    Friend WithEvents picCampus As System.Windows.Forms.PictureBox
    Friend WithEvents picWorkplace As System.Windows.Forms.PictureBox
    Friend WithEvents picLegal As System.Windows.Forms.PictureBox
    Friend WithEvents picDistrict As System.Windows.Forms.PictureBox

    Friend WithEvents lblPickLicenseFeatures As LinkLabel
    Friend WithEvents tipVersion As ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.picGeneric = New System.Windows.Forms.PictureBox()
        Me.lblVersion = New System.Windows.Forms.LinkLabel()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.picProfessional = New System.Windows.Forms.PictureBox()
        Me.tipVersion = New System.Windows.Forms.ToolTip(Me.components)
        Me.picCampus = New System.Windows.Forms.PictureBox()
        Me.picWorkplace = New System.Windows.Forms.PictureBox()
        Me.picLegal = New System.Windows.Forms.PictureBox()
        Me.picDistrict = New System.Windows.Forms.PictureBox()
        Me.lblPickLicenseFeatures = New System.Windows.Forms.LinkLabel()
        CType(Me.picGeneric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProfessional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCampus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWorkplace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDistrict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picGeneric
        '
        Me.picGeneric.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGeneric.Image = CType(resources.GetObject("picGeneric.Image"), System.Drawing.Image)
        Me.picGeneric.Location = New System.Drawing.Point(6, 4)
        Me.picGeneric.Name = "picGeneric"
        Me.picGeneric.Size = New System.Drawing.Size(534, 214)
        Me.picGeneric.TabIndex = 0
        Me.picGeneric.TabStop = False
        '
        'lblVersion
        '
        Me.lblVersion.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblVersion.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.lblVersion.Location = New System.Drawing.Point(8, 224)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(241, 16)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.TabStop = True
        Me.lblVersion.Text = "Version 3.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblVersion.VisitedLinkColor = System.Drawing.SystemColors.HotTrack
        '
        'txtUserName
        '
        Me.txtUserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUserName.Location = New System.Drawing.Point(81, 252)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(168, 20)
        Me.txtUserName.TabIndex = 0
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(368, 252)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(168, 20)
        Me.txtPassword.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 252)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "User ID:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(285, 252)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Password:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(8, 284)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(464, 280)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(308, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "© 1995-2018 TELLERA Software, LLC."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picProfessional
        '
        Me.picProfessional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picProfessional.Image = CType(resources.GetObject("picProfessional.Image"), System.Drawing.Image)
        Me.picProfessional.Location = New System.Drawing.Point(6, 4)
        Me.picProfessional.Name = "picProfessional"
        Me.picProfessional.Size = New System.Drawing.Size(534, 214)
        Me.picProfessional.TabIndex = 10
        Me.picProfessional.TabStop = False
        Me.picProfessional.Visible = False
        '
        'picCampus
        '
        Me.picCampus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCampus.Image = CType(resources.GetObject("picCampus.Image"), System.Drawing.Image)
        Me.picCampus.Location = New System.Drawing.Point(6, 4)
        Me.picCampus.Name = "picCampus"
        Me.picCampus.Size = New System.Drawing.Size(534, 214)
        Me.picCampus.TabIndex = 19
        Me.picCampus.TabStop = False
        Me.picCampus.Visible = False
        '
        'picWorkplace
        '
        Me.picWorkplace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picWorkplace.Image = CType(resources.GetObject("picWorkplace.Image"), System.Drawing.Image)
        Me.picWorkplace.Location = New System.Drawing.Point(6, 4)
        Me.picWorkplace.Name = "picWorkplace"
        Me.picWorkplace.Size = New System.Drawing.Size(534, 214)
        Me.picWorkplace.TabIndex = 20
        Me.picWorkplace.TabStop = False
        Me.picWorkplace.Visible = False
        '
        'picLegal
        '
        Me.picLegal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegal.Image = CType(resources.GetObject("picLegal.Image"), System.Drawing.Image)
        Me.picLegal.Location = New System.Drawing.Point(6, 4)
        Me.picLegal.Name = "picLegal"
        Me.picLegal.Size = New System.Drawing.Size(534, 214)
        Me.picLegal.TabIndex = 21
        Me.picLegal.TabStop = False
        Me.picLegal.Visible = False
        '
        'picDistrict
        '
        Me.picDistrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDistrict.Image = CType(resources.GetObject("picDistrict.Image"), System.Drawing.Image)
        Me.picDistrict.Location = New System.Drawing.Point(6, 4)
        Me.picDistrict.Name = "picDistrict"
        Me.picDistrict.Size = New System.Drawing.Size(534, 214)
        Me.picDistrict.TabIndex = 22
        Me.picDistrict.TabStop = False
        Me.picDistrict.Visible = False
        '
        'lblPickLicenseFeatures
        '
        Me.lblPickLicenseFeatures.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblPickLicenseFeatures.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPickLicenseFeatures.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPickLicenseFeatures.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.lblPickLicenseFeatures.Location = New System.Drawing.Point(234, 288)
        Me.lblPickLicenseFeatures.Name = "lblPickLicenseFeatures"
        Me.lblPickLicenseFeatures.Size = New System.Drawing.Size(128, 16)
        Me.lblPickLicenseFeatures.TabIndex = 23
        Me.lblPickLicenseFeatures.TabStop = True
        Me.lblPickLicenseFeatures.Text = "Pick License Features"
        Me.lblPickLicenseFeatures.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPickLicenseFeatures.VisitedLinkColor = System.Drawing.SystemColors.HotTrack
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(546, 312)
        Me.ControlBox = False
        Me.Controls.Add(Me.picCampus)
        Me.Controls.Add(Me.picWorkplace)
        Me.Controls.Add(Me.picProfessional)
        Me.Controls.Add(Me.picLegal)
        Me.Controls.Add(Me.picGeneric)
        Me.Controls.Add(Me.picDistrict)
        Me.Controls.Add(Me.lblPickLicenseFeatures)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.lblVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELLERA Enterprise"
        CType(Me.picGeneric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProfessional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCampus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWorkplace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDistrict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
