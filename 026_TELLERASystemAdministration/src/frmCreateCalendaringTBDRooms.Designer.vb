<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateCalendaringTBDRooms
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pikBuildings = New TELLERA.Common.Controls.Picker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCreate = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.tmrOpen = New System.Windows.Forms.Timer(Me.components)
        Me.lblSelectBuildings = New TELLERA.Common.Controls.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gbNewRoom = New System.Windows.Forms.GroupBox()
        Me.lblRoomCode = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblOutlookTBDDescription = New TELLERA.Common.Controls.Label()
        Me.txtOutlookTBDRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblRoomName = New TELLERA.Common.Controls.Label()
        Me.txtRoomCode = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbNewRoom.SuspendLayout()
        Me.SuspendLayout()
        '
        'pikBuildings
        '
        Me.pikBuildings.AllowAddAll = True
        Me.pikBuildings.AllowRemoveAll = True
        Me.pikBuildings.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikBuildings.AvailableIDColumn = -9999
        Me.pikBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikBuildings.FilterAddAll = "Selected <> 2"
        Me.pikBuildings.FilterAvailable = "Selected = 0"
        Me.pikBuildings.FilterPreselected = "Selected = 2"
        Me.pikBuildings.FilterPreSelectedAddAll = "Selected <> 1"
        Me.pikBuildings.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikBuildings.FilterRemoveAll = "Selected <> 2"
        Me.pikBuildings.FilterSelected = "Selected = 1"
        Me.pikBuildings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.Building
        Me.pikBuildings.Items = Nothing
        Me.pikBuildings.Location = New System.Drawing.Point(0, 139)
        Me.pikBuildings.LockSelection = False
        Me.pikBuildings.Name = "pikBuildings"
        Me.pikBuildings.NonNumericIDColumn = False
        Me.pikBuildings.PreSelectedHeaderText = Nothing
        Me.pikBuildings.PreSelectedItemsSelectable = False
        Me.pikBuildings.PreSelectedItemsUnselectableOnly = False
        Me.pikBuildings.RoomFeatures = False
        Me.pikBuildings.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikBuildings.SelectedHeaderText = "Selected"
        Me.pikBuildings.SelectedIDColumn = -9999
        Me.pikBuildings.SequenceSelectedItems = False
        Me.pikBuildings.ShowInactive = False
        Me.pikBuildings.Size = New System.Drawing.Size(656, 293)
        Me.pikBuildings.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCreate)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 432)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(656, 43)
        Me.Panel1.TabIndex = 2
        '
        'btnCreate
        '
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.AutoEllipsis = True
        Me.btnCreate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCreate.Enabled = False
        Me.btnCreate.Location = New System.Drawing.Point(569, 9)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(75, 23)
        Me.btnCreate.TabIndex = 0
        Me.btnCreate.Text = "C&reate"
        '
        'btnCancel
        '
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(12, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'tmrOpen
        '
        Me.tmrOpen.Interval = 250
        '
        'lblSelectBuildings
        '
        Me.lblSelectBuildings.AutoEllipsis = True
        Me.lblSelectBuildings.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelectBuildings.HighlightBorder = False
        Me.lblSelectBuildings.Location = New System.Drawing.Point(0, 116)
        Me.lblSelectBuildings.Name = "lblSelectBuildings"
        Me.lblSelectBuildings.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.lblSelectBuildings.Size = New System.Drawing.Size(656, 23)
        Me.lblSelectBuildings.TabIndex = 2
        Me.lblSelectBuildings.Text = "Select one or more Buildings"
        Me.lblSelectBuildings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gbNewRoom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.Size = New System.Drawing.Size(656, 116)
        Me.Panel2.TabIndex = 0
        '
        'gbNewRoom
        '
        Me.gbNewRoom.Controls.Add(Me.lblRoomCode)
        Me.gbNewRoom.Controls.Add(Me.txtDescription)
        Me.gbNewRoom.Controls.Add(Me.lblOutlookTBDDescription)
        Me.gbNewRoom.Controls.Add(Me.txtOutlookTBDRoomDescription)
        Me.gbNewRoom.Controls.Add(Me.lblRoomName)
        Me.gbNewRoom.Controls.Add(Me.txtRoomCode)
        Me.gbNewRoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbNewRoom.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbNewRoom.Location = New System.Drawing.Point(3, 3)
        Me.gbNewRoom.Name = "gbNewRoom"
        Me.gbNewRoom.Size = New System.Drawing.Size(650, 110)
        Me.gbNewRoom.TabIndex = 48
        Me.gbNewRoom.TabStop = False
        Me.gbNewRoom.Text = "New Room Information"
        '
        'lblRoomCode
        '
        Me.lblRoomCode.AutoEllipsis = True
        Me.lblRoomCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoomCode.HighlightBorder = False
        Me.lblRoomCode.Location = New System.Drawing.Point(6, 28)
        Me.lblRoomCode.Name = "lblRoomCode"
        Me.lblRoomCode.Size = New System.Drawing.Size(120, 20)
        Me.lblRoomCode.TabIndex = 43
        Me.lblRoomCode.Text = "Room Code:"
        Me.lblRoomCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDescription.Location = New System.Drawing.Point(126, 53)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(259, 20)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Tag = ""
        '
        'lblOutlookTBDDescription
        '
        Me.lblOutlookTBDDescription.AutoEllipsis = True
        Me.lblOutlookTBDDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutlookTBDDescription.HighlightBorder = False
        Me.lblOutlookTBDDescription.Location = New System.Drawing.Point(6, 77)
        Me.lblOutlookTBDDescription.Name = "lblOutlookTBDDescription"
        Me.lblOutlookTBDDescription.Size = New System.Drawing.Size(93, 20)
        Me.lblOutlookTBDDescription.TabIndex = 46
        Me.lblOutlookTBDDescription.Text = "Display As:"
        Me.lblOutlookTBDDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutlookTBDRoomDescription
        '
        Me.txtOutlookTBDRoomDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtOutlookTBDRoomDescription.Location = New System.Drawing.Point(126, 78)
        Me.txtOutlookTBDRoomDescription.Name = "txtOutlookTBDRoomDescription"
        Me.txtOutlookTBDRoomDescription.Size = New System.Drawing.Size(259, 20)
        Me.txtOutlookTBDRoomDescription.TabIndex = 2
        Me.txtOutlookTBDRoomDescription.Tag = ""
        Me.txtOutlookTBDRoomDescription.Text = "TBD"
        '
        'lblRoomName
        '
        Me.lblRoomName.AutoEllipsis = True
        Me.lblRoomName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoomName.HighlightBorder = False
        Me.lblRoomName.Location = New System.Drawing.Point(6, 52)
        Me.lblRoomName.Name = "lblRoomName"
        Me.lblRoomName.Size = New System.Drawing.Size(120, 20)
        Me.lblRoomName.TabIndex = 44
        Me.lblRoomName.Text = "Room Name:"
        Me.lblRoomName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRoomCode
        '
        Me.txtRoomCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRoomCode.Location = New System.Drawing.Point(126, 28)
        Me.txtRoomCode.Name = "txtRoomCode"
        Me.txtRoomCode.Size = New System.Drawing.Size(128, 20)
        Me.txtRoomCode.TabIndex = 0
        Me.txtRoomCode.Tag = ""
        '
        'frmCreateCalendaringTBDRooms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(656, 475)
        Me.Controls.Add(Me.pikBuildings)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblSelectBuildings)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmCreateCalendaringTBDRooms"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Create Missing Outlook/Google TBD"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.gbNewRoom.ResumeLayout(False)
        Me.gbNewRoom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pikBuildings As TELLERA.Common.Controls.Picker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCreate As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents tmrOpen As System.Windows.Forms.Timer
    Friend WithEvents lblSelectBuildings As TELLERA.Common.Controls.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gbNewRoom As System.Windows.Forms.GroupBox
    Friend WithEvents lblRoomCode As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblOutlookTBDDescription As TELLERA.Common.Controls.Label
    Friend WithEvents txtOutlookTBDRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblRoomName As TELLERA.Common.Controls.Label
    Friend WithEvents txtRoomCode As System.Windows.Forms.TextBox
End Class
