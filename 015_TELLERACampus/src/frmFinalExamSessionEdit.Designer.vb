<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamSessionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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
        Me.components = New System.ComponentModel.Container
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.lblPublishDate = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.tabRooms = New System.Windows.Forms.TabPage
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRooms)
        Me.tabItem.Size = New System.Drawing.Size(754, 369)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 385)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 385)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 385)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 385)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.lblPublishDate)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.calStartDate)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 343)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Final Exam Session"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'lblPublishDate
        '
        Me.lblPublishDate.AutoEllipsis = True
        Me.lblPublishDate.HighlightBorder = False
        Me.lblPublishDate.Location = New System.Drawing.Point(107, 67)
        Me.lblPublishDate.Name = "lblPublishDate"
        Me.lblPublishDate.Size = New System.Drawing.Size(220, 20)
        Me.lblPublishDate.TabIndex = 13
        Me.lblPublishDate.Text = "PublishDate"
        Me.lblPublishDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(13, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Published On:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = CType(0, Long)
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(0)
        Me.calStartDate.Location = New System.Drawing.Point(107, 38)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(116, 20)
        Me.calStartDate.TabIndex = 1
        Me.calStartDate.Tag = "StartDate"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(13, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Start Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(107, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(627, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabRooms
        '
        Me.tabRooms.Controls.Add(Me.rpRooms)
        Me.tabRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.Size = New System.Drawing.Size(746, 268)
        Me.tabRooms.TabIndex = 1
        Me.tabRooms.Text = "Rooms"
        Me.tabRooms.UseVisualStyleBackColor = True
        '
        'rpRooms
        '
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 0)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.FinalExamSession
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = False
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 268)
        Me.rpRooms.TabIndex = 0
        '
        'frmFinalExamSessionEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 414)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 450)
        Me.Name = "frmFinalExamSessionEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Final Exam Session"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabRooms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents lblPublishDate As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
End Class
