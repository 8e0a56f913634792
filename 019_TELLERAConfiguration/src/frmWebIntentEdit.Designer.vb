Partial Class frmWebIntentEdit

    Friend WithEvents tabDescription As TabPage
    Friend WithEvents lblDescription As Common.Controls.Label
    Friend WithEvents txtDescription As TextBox
    Private components As ComponentModel.IContainer
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Me.tabDescription = New TabPage()
        Me.chkConcurrentBookings = New Common.Controls.CheckBox(components)
        Me.lblMenuSequence = New Common.Controls.Label()
        Me.numMenuSequence = New Common.Controls.NumericTextBox(components)
        Me.timEndTime = New Common.Controls.TimeDropDown()
        Me.lblDefaultEnd = New Common.Controls.Label()
        Me.timStartTime = New Common.Controls.TimeDropDown()
        Me.lblDefaultStart = New Common.Controls.Label()
        Me.lblDescription = New Common.Controls.Label()
        Me.txtDescription = New TextBox()
        Me.eupTemplates = New TabPage()
        Me.pikTemplates = New Common.Controls.Picker()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.eupTemplates.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.eupTemplates)
        Me.tabItem.Size = New Size(668, 348)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New Point(601, 364)
        '
        'btnOK
        '
        Me.btnOK.Location = New Point(518, 364)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New Point(8, 364)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New Point(446, 364)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkConcurrentBookings)
        Me.tabDescription.Controls.Add(Me.lblMenuSequence)
        Me.tabDescription.Controls.Add(Me.numMenuSequence)
        Me.tabDescription.Controls.Add(Me.timEndTime)
        Me.tabDescription.Controls.Add(Me.lblDefaultEnd)
        Me.tabDescription.Controls.Add(Me.timStartTime)
        Me.tabDescription.Controls.Add(Me.lblDefaultStart)
        Me.tabDescription.Controls.Add(Me.lblDescription)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Padding = New Padding(3)
        Me.tabDescription.Size = New Size(660, 322)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Intent"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'chkConcurrentBookings
        '
        Me.chkConcurrentBookings.AutoEllipsis = True
        Me.chkConcurrentBookings.CheckAlign = ContentAlignment.MiddleRight
        Me.chkConcurrentBookings.Location = New Point(4, 112)
        Me.chkConcurrentBookings.Name = "chkConcurrentBookings"
        Me.chkConcurrentBookings.Size = New Size(193, 24)
        Me.chkConcurrentBookings.TabIndex = 49
        Me.chkConcurrentBookings.Text = "Allow Concurrent Bookings:"
        Me.chkConcurrentBookings.Visible = False
        '
        'lblMenuSequence
        '
        Me.lblMenuSequence.AutoEllipsis = True
        Me.lblMenuSequence.HighlighColor = Color.Empty
        Me.lblMenuSequence.HighlightBorder = False
        Me.lblMenuSequence.Location = New Point(4, 86)
        Me.lblMenuSequence.Name = "lblMenuSequence"
        Me.lblMenuSequence.Size = New Size(171, 20)
        Me.lblMenuSequence.TabIndex = 47
        Me.lblMenuSequence.Text = "Menu Sequence:"
        Me.lblMenuSequence.TextAlign = ContentAlignment.MiddleLeft
        '
        'numMenuSequence
        '
        Me.numMenuSequence.DecimalPlaces = 0
        Me.numMenuSequence.DefaultValue = 0.0R
        Me.numMenuSequence.Location = New Point(183, 86)
        Me.numMenuSequence.MaximumValue = 999999.0R
        Me.numMenuSequence.MinimumValue = 0.0R
        Me.numMenuSequence.Name = "numMenuSequence"
        Me.numMenuSequence.Nullable = False
        Me.numMenuSequence.NumberType = Common.Controls.NumericTextBox.NumericType.Number
        Me.numMenuSequence.Size = New Size(100, 20)
        Me.numMenuSequence.TabIndex = 48
        Me.numMenuSequence.Text = "0"
        Me.numMenuSequence.Value = 0.0R
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = SystemColors.Control
        Me.timEndTime.DefaultTime = New DateTime(CType(0, Long))
        Me.timEndTime.DefaultType = Common.Controls.TimeDropDown.DefaultTimeType.EndTime
        Me.timEndTime.Location = New Point(183, 60)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New Size(104, 20)
        Me.timEndTime.TabIndex = 45
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = Common.Constants.IntervalMinutes._30
        Me.timEndTime.TimeSelected = New DateTime(CType(0, Long))
        '
        'lblDefaultEnd
        '
        Me.lblDefaultEnd.AutoEllipsis = True
        Me.lblDefaultEnd.HighlighColor = Color.Empty
        Me.lblDefaultEnd.HighlightBorder = False
        Me.lblDefaultEnd.Location = New Point(4, 60)
        Me.lblDefaultEnd.Name = "lblDefaultEnd"
        Me.lblDefaultEnd.Size = New Size(160, 20)
        Me.lblDefaultEnd.TabIndex = 46
        Me.lblDefaultEnd.Text = "Default End Time:"
        Me.lblDefaultEnd.TextAlign = ContentAlignment.MiddleLeft
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = SystemColors.Control
        Me.timStartTime.DefaultTime = New DateTime(CType(0, Long))
        Me.timStartTime.DefaultType = Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timStartTime.Location = New Point(183, 34)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New Size(104, 20)
        Me.timStartTime.TabIndex = 43
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = Common.Constants.IntervalMinutes._30
        Me.timStartTime.TimeSelected = New DateTime(CType(0, Long))
        '
        'lblDefaultStart
        '
        Me.lblDefaultStart.AutoEllipsis = True
        Me.lblDefaultStart.HighlighColor = Color.Empty
        Me.lblDefaultStart.HighlightBorder = False
        Me.lblDefaultStart.Location = New Point(4, 34)
        Me.lblDefaultStart.Name = "lblDefaultStart"
        Me.lblDefaultStart.Size = New Size(160, 20)
        Me.lblDefaultStart.TabIndex = 44
        Me.lblDefaultStart.Text = "Default Start Time:"
        Me.lblDefaultStart.TextAlign = ContentAlignment.MiddleLeft
        '
        'lblDescription
        '
        Me.lblDescription.AutoEllipsis = True
        Me.lblDescription.HighlighColor = Color.Empty
        Me.lblDescription.HighlightBorder = False
        Me.lblDescription.Location = New Point(4, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New Size(173, 20)
        Me.lblDescription.TabIndex = 29
        Me.lblDescription.Text = "Intent Name (20 characters):"
        Me.lblDescription.TextAlign = ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
                    Or AnchorStyles.Right), AnchorStyles)
        Me.txtDescription.Location = New Point(183, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New Size(263, 20)
        Me.txtDescription.TabIndex = 27
        Me.txtDescription.Tag = "Description"
        '
        'eupTemplates
        '
        Me.eupTemplates.Controls.Add(Me.pikTemplates)
        Me.eupTemplates.Location = New Point(4, 22)
        Me.eupTemplates.Name = "eupTemplates"
        Me.eupTemplates.Padding = New Padding(3)
        Me.eupTemplates.Size = New Size(660, 322)
        Me.eupTemplates.TabIndex = 1
        Me.eupTemplates.Text = "Everyday User Process Templates"
        Me.eupTemplates.UseVisualStyleBackColor = True
        '
        'pikTemplates
        '
        Me.pikTemplates.AllowAddAll = True
        Me.pikTemplates.AllowRemoveAll = True
        Me.pikTemplates.AvailableColumnsVisible = CType(1, Short)
        Me.pikTemplates.AvailableIDColumn = 3
        Me.pikTemplates.Dock = DockStyle.Fill
        Me.pikTemplates.FilterAddAll = "Selected <> 2"
        Me.pikTemplates.FilterAvailable = "Selected = 0"
        Me.pikTemplates.FilterPreselected = "Selected = 2"
        Me.pikTemplates.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikTemplates.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikTemplates.FilterRemoveAll = "Selected <> 2"
        Me.pikTemplates.FilterSelected = "Selected = 1"
        Me.pikTemplates.ItemParentType = Common.Controls.Picker.ParentType.None
        Me.pikTemplates.Items = Nothing
        Me.pikTemplates.Location = New Point(3, 3)
        Me.pikTemplates.LockSelection = False
        Me.pikTemplates.Name = "pikTemplates"
        Me.pikTemplates.NonNumericIDColumn = False
        Me.pikTemplates.PreSelectedHeaderText = Nothing
        Me.pikTemplates.PreSelectedItemsSelectable = False
        Me.pikTemplates.PreSelectedItemsUnselectableOnly = False
        Me.pikTemplates.RoomFeatures = False
        Me.pikTemplates.SelectedColumnsVisible = CType(2, Short)
        Me.pikTemplates.SelectedHeaderText = "Selected"
        Me.pikTemplates.SelectedIDColumn = 3
        Me.pikTemplates.SequenceBaseIndex = 1
        Me.pikTemplates.SequenceColumnName = "Priority"
        Me.pikTemplates.SequenceSelectedItems = True
        Me.pikTemplates.SequenceSelectedItemsTextBox = True
        Me.pikTemplates.ShowInactive = False
        Me.pikTemplates.Size = New Size(654, 316)
        Me.pikTemplates.TabIndex = 1
        '
        'frmWebIntentEdit
        '
        Me.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
        Me.ClientSize = New Size(684, 390)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmWebIntentEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Intent"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.eupTemplates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents timStartTime As Common.Controls.TimeDropDown
    Friend WithEvents lblDefaultStart As Common.Controls.Label
    Friend WithEvents timEndTime As Common.Controls.TimeDropDown
    Friend WithEvents lblDefaultEnd As Common.Controls.Label
    Friend WithEvents lblMenuSequence As Common.Controls.Label
    Friend WithEvents numMenuSequence As Common.Controls.NumericTextBox
    Friend WithEvents chkConcurrentBookings As Common.Controls.CheckBox
    Friend WithEvents pikTemplates As Common.Controls.Picker
    Friend WithEvents eupTemplates As TabPage

End Class
