<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCampusValidation
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSyncInProgress = New TELLERA.Common.Controls.Label()
        Me.btnResetSyncInProgress = New TELLERA.Common.Controls.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnTestConnection = New TELLERA.Common.Controls.Button()
        Me.pnlUserNamePassword = New System.Windows.Forms.Panel()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.rdoCurrentUser = New System.Windows.Forms.RadioButton()
        Me.rdoSpecificUser = New System.Windows.Forms.RadioButton()
        Me.btnGetToken = New TELLERA.Common.Controls.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblCampusWebService = New TELLERA.Common.Controls.Label()
        Me.btnOpenCampusWebService = New TELLERA.Common.Controls.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblSISSubjectsHaveCampusCodes = New TELLERA.Common.Controls.Label()
        Me.btnSubjectsTest = New TELLERA.Common.Controls.Button()
        Me.lblTELLERASubjectsHaveCampusCodes = New TELLERA.Common.Controls.Label()
        Me.lblSISCoursesHaveCampusCodes = New TELLERA.Common.Controls.Label()
        Me.txtSISTermID = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlUserNamePassword.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 347)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 33)
        Me.Panel1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(414, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(492, 347)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSyncInProgress)
        Me.GroupBox3.Controls.Add(Me.btnResetSyncInProgress)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(2, 142)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(488, 53)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Reset Sync In Progress"
        '
        'lblSyncInProgress
        '
        Me.lblSyncInProgress.AutoEllipsis = True
        Me.lblSyncInProgress.AutoSize = True
        Me.lblSyncInProgress.HighlightBorder = False
        Me.lblSyncInProgress.Location = New System.Drawing.Point(21, 24)
        Me.lblSyncInProgress.Name = "lblSyncInProgress"
        Me.lblSyncInProgress.Size = New System.Drawing.Size(170, 13)
        Me.lblSyncInProgress.TabIndex = 4
        Me.lblSyncInProgress.Text = "Sync In Progress: 0 Domain Terms"
        Me.lblSyncInProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnResetSyncInProgress
        '
        Me.btnResetSyncInProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResetSyncInProgress.AutoEllipsis = True
        Me.btnResetSyncInProgress.Location = New System.Drawing.Point(389, 19)
        Me.btnResetSyncInProgress.Name = "btnResetSyncInProgress"
        Me.btnResetSyncInProgress.Size = New System.Drawing.Size(96, 23)
        Me.btnResetSyncInProgress.TabIndex = 3
        Me.btnResetSyncInProgress.Text = "Reset"
        Me.btnResetSyncInProgress.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnTestConnection)
        Me.GroupBox1.Controls.Add(Me.pnlUserNamePassword)
        Me.GroupBox1.Controls.Add(Me.rdoCurrentUser)
        Me.GroupBox1.Controls.Add(Me.rdoSpecificUser)
        Me.GroupBox1.Controls.Add(Me.btnGetToken)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(2, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 80)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Campus Web Service Connection"
        '
        'btnTestConnection
        '
        Me.btnTestConnection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTestConnection.AutoEllipsis = True
        Me.btnTestConnection.Location = New System.Drawing.Point(389, 21)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Size = New System.Drawing.Size(96, 23)
        Me.btnTestConnection.TabIndex = 9
        Me.btnTestConnection.Text = "Test Connection"
        Me.btnTestConnection.UseVisualStyleBackColor = True
        '
        'pnlUserNamePassword
        '
        Me.pnlUserNamePassword.Controls.Add(Me.txtUserName)
        Me.pnlUserNamePassword.Controls.Add(Me.Label1)
        Me.pnlUserNamePassword.Controls.Add(Me.Label2)
        Me.pnlUserNamePassword.Controls.Add(Me.txtPassword)
        Me.pnlUserNamePassword.Enabled = False
        Me.pnlUserNamePassword.Location = New System.Drawing.Point(3, 45)
        Me.pnlUserNamePassword.Name = "pnlUserNamePassword"
        Me.pnlUserNamePassword.Size = New System.Drawing.Size(384, 28)
        Me.pnlUserNamePassword.TabIndex = 6
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(74, 3)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(113, 20)
        Me.txtUserName.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "User Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(204, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(266, 3)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(113, 20)
        Me.txtPassword.TabIndex = 5
        '
        'rdoCurrentUser
        '
        Me.rdoCurrentUser.AutoSize = True
        Me.rdoCurrentUser.Checked = True
        Me.rdoCurrentUser.Location = New System.Drawing.Point(10, 19)
        Me.rdoCurrentUser.Name = "rdoCurrentUser"
        Me.rdoCurrentUser.Size = New System.Drawing.Size(84, 17)
        Me.rdoCurrentUser.TabIndex = 8
        Me.rdoCurrentUser.TabStop = True
        Me.rdoCurrentUser.Text = "Current User"
        Me.rdoCurrentUser.UseVisualStyleBackColor = True
        '
        'rdoSpecificUser
        '
        Me.rdoSpecificUser.AutoSize = True
        Me.rdoSpecificUser.Location = New System.Drawing.Point(102, 19)
        Me.rdoSpecificUser.Name = "rdoSpecificUser"
        Me.rdoSpecificUser.Size = New System.Drawing.Size(88, 17)
        Me.rdoSpecificUser.TabIndex = 7
        Me.rdoSpecificUser.Text = "Specific User"
        Me.rdoSpecificUser.UseVisualStyleBackColor = True
        '
        'btnGetToken
        '
        Me.btnGetToken.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGetToken.AutoEllipsis = True
        Me.btnGetToken.Location = New System.Drawing.Point(389, 46)
        Me.btnGetToken.Name = "btnGetToken"
        Me.btnGetToken.Size = New System.Drawing.Size(96, 23)
        Me.btnGetToken.TabIndex = 1
        Me.btnGetToken.Text = "Get Token"
        Me.btnGetToken.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblCampusWebService)
        Me.GroupBox2.Controls.Add(Me.btnOpenCampusWebService)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 60)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Open Campus Web Service"
        '
        'lblCampusWebService
        '
        Me.lblCampusWebService.AutoEllipsis = True
        Me.lblCampusWebService.HighlightBorder = False
        Me.lblCampusWebService.Location = New System.Drawing.Point(21, 19)
        Me.lblCampusWebService.Name = "lblCampusWebService"
        Me.lblCampusWebService.Size = New System.Drawing.Size(366, 38)
        Me.lblCampusWebService.TabIndex = 3
        Me.lblCampusWebService.Text = "CampusWebService"
        Me.lblCampusWebService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOpenCampusWebService
        '
        Me.btnOpenCampusWebService.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenCampusWebService.AutoEllipsis = True
        Me.btnOpenCampusWebService.Location = New System.Drawing.Point(389, 19)
        Me.btnOpenCampusWebService.Name = "btnOpenCampusWebService"
        Me.btnOpenCampusWebService.Size = New System.Drawing.Size(96, 23)
        Me.btnOpenCampusWebService.TabIndex = 2
        Me.btnOpenCampusWebService.Text = "Go To"
        Me.btnOpenCampusWebService.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtSISTermID)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.lblSISCoursesHaveCampusCodes)
        Me.GroupBox4.Controls.Add(Me.lblTELLERASubjectsHaveCampusCodes)
        Me.GroupBox4.Controls.Add(Me.lblSISSubjectsHaveCampusCodes)
        Me.GroupBox4.Controls.Add(Me.btnSubjectsTest)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(2, 195)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(488, 100)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Test Subjects"
        '
        'lblSISSubjectsHaveCampusCodes
        '
        Me.lblSISSubjectsHaveCampusCodes.AutoEllipsis = True
        Me.lblSISSubjectsHaveCampusCodes.AutoSize = True
        Me.lblSISSubjectsHaveCampusCodes.HighlightBorder = False
        Me.lblSISSubjectsHaveCampusCodes.Location = New System.Drawing.Point(134, 61)
        Me.lblSISSubjectsHaveCampusCodes.Name = "lblSISSubjectsHaveCampusCodes"
        Me.lblSISSubjectsHaveCampusCodes.Size = New System.Drawing.Size(145, 13)
        Me.lblSISSubjectsHaveCampusCodes.TabIndex = 4
        Me.lblSISSubjectsHaveCampusCodes.Text = "SIS Subjects Campus Codes:"
        Me.lblSISSubjectsHaveCampusCodes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSubjectsTest
        '
        Me.btnSubjectsTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectsTest.AutoEllipsis = True
        Me.btnSubjectsTest.Location = New System.Drawing.Point(389, 19)
        Me.btnSubjectsTest.Name = "btnSubjectsTest"
        Me.btnSubjectsTest.Size = New System.Drawing.Size(96, 23)
        Me.btnSubjectsTest.TabIndex = 3
        Me.btnSubjectsTest.Text = "Test"
        Me.btnSubjectsTest.UseVisualStyleBackColor = True
        '
        'lblTELLERASubjectsHaveCampusCodes
        '
        Me.lblTELLERASubjectsHaveCampusCodes.AutoEllipsis = True
        Me.lblTELLERASubjectsHaveCampusCodes.AutoSize = True
        Me.lblTELLERASubjectsHaveCampusCodes.HighlightBorder = False
        Me.lblTELLERASubjectsHaveCampusCodes.Location = New System.Drawing.Point(99, 44)
        Me.lblTELLERASubjectsHaveCampusCodes.Name = "lblTELLERASubjectsHaveCampusCodes"
        Me.lblTELLERASubjectsHaveCampusCodes.Size = New System.Drawing.Size(180, 13)
        Me.lblTELLERASubjectsHaveCampusCodes.TabIndex = 5
        Me.lblTELLERASubjectsHaveCampusCodes.Text = "TELLERA Subjects Have Campus Codes:"
        Me.lblTELLERASubjectsHaveCampusCodes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSISCoursesHaveCampusCodes
        '
        Me.lblSISCoursesHaveCampusCodes.AutoEllipsis = True
        Me.lblSISCoursesHaveCampusCodes.AutoSize = True
        Me.lblSISCoursesHaveCampusCodes.HighlightBorder = False
        Me.lblSISCoursesHaveCampusCodes.Location = New System.Drawing.Point(108, 78)
        Me.lblSISCoursesHaveCampusCodes.Name = "lblSISCoursesHaveCampusCodes"
        Me.lblSISCoursesHaveCampusCodes.Size = New System.Drawing.Size(171, 13)
        Me.lblSISCoursesHaveCampusCodes.TabIndex = 6
        Me.lblSISCoursesHaveCampusCodes.Text = "SIS Courses Have Campus Codes:"
        Me.lblSISCoursesHaveCampusCodes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSISTermID
        '
        Me.txtSISTermID.Location = New System.Drawing.Point(79, 19)
        Me.txtSISTermID.Name = "txtSISTermID"
        Me.txtSISTermID.Size = New System.Drawing.Size(113, 20)
        Me.txtSISTermID.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "SIS Term ID:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCampusValidation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 380)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmCampusValidation"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Campus Validation"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlUserNamePassword.ResumeLayout(False)
        Me.pnlUserNamePassword.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents btnGetToken As TELLERA.Common.Controls.Button
    Friend WithEvents rdoCurrentUser As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSpecificUser As System.Windows.Forms.RadioButton
    Friend WithEvents pnlUserNamePassword As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCampusWebService As TELLERA.Common.Controls.Label
    Friend WithEvents btnOpenCampusWebService As TELLERA.Common.Controls.Button
    Friend WithEvents btnTestConnection As TELLERA.Common.Controls.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSyncInProgress As TELLERA.Common.Controls.Label
    Friend WithEvents btnResetSyncInProgress As TELLERA.Common.Controls.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSISTermID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents lblSISCoursesHaveCampusCodes As TELLERA.Common.Controls.Label
    Friend WithEvents lblTELLERASubjectsHaveCampusCodes As TELLERA.Common.Controls.Label
    Friend WithEvents lblSISSubjectsHaveCampusCodes As TELLERA.Common.Controls.Label
    Friend WithEvents btnSubjectsTest As TELLERA.Common.Controls.Button
End Class
