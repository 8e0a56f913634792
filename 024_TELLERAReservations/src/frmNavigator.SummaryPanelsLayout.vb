Partial Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.lblPhoneLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPhoneLabel.Name = "lblPhoneLabel"
        Me.lblPhoneLabel.Size = New System.Drawing.Size(125, 18)
        Me.lblPhoneLabel.TabIndex = 5
        Me.lblPhoneLabel.Text = "Phone:"
        Me.lblPhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblContactLabel.AutoEllipsis = True
        Me.lblContactLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblContactLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblContactLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblContactLabel.HighlightBorder = False
        Me.lblContactLabel.Location = New System.Drawing.Point(5, 45)
        Me.lblContactLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblContactLabel.Name = "lblContactLabel"
        Me.lblContactLabel.Size = New System.Drawing.Size(125, 18)
        Me.lblContactLabel.TabIndex = 4
        Me.lblContactLabel.Text = "Contact:"
        Me.lblContactLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEventName.AutoEllipsis = True
        Me.lblEventName.ContextMenuStrip = Me.ctxEmail
        Me.lblEventName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEventName.HighlighColor = System.Drawing.Color.Empty
        Me.lblEventName.HighlightBorder = False
        Me.lblEventName.Location = New System.Drawing.Point(130, 5)
        Me.lblEventName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Size = New System.Drawing.Size(611, 18)
        Me.lblEventName.TabIndex = 3
        Me.lblEventName.Text = "Event"
        Me.lblEventName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.ContextMenuStrip = Me.ctxEmail
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroup.HighlighColor = System.Drawing.Color.Empty
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(130, 25)
        Me.lblGroup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(205, 18)
        Me.lblGroup.TabIndex = 2
        Me.lblGroup.TabStop = True
        Me.lblGroup.Text = "Group"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEventNameReservationLabel.AutoEllipsis = True
        Me.lblEventNameReservationLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblEventNameReservationLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEventNameReservationLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblEventNameReservationLabel.HighlightBorder = False
        Me.lblEventNameReservationLabel.Location = New System.Drawing.Point(5, 5)
        Me.lblEventNameReservationLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventNameReservationLabel.Name = "lblEventNameReservationLabel"
        Me.lblEventNameReservationLabel.Size = New System.Drawing.Size(125, 18)
        Me.lblEventNameReservationLabel.TabIndex = 1
        Me.lblEventNameReservationLabel.Text = "Event Name:"
        Me.lblEventNameReservationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGroupLabel.AutoEllipsis = True
        Me.lblGroupLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblGroupLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblGroupLabel.HighlightBorder = False
        Me.lblGroupLabel.Location = New System.Drawing.Point(5, 25)
        Me.lblGroupLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGroupLabel.Name = "lblGroupLabel"
        Me.lblGroupLabel.Size = New System.Drawing.Size(125, 18)
        Me.lblGroupLabel.TabIndex = 0
        Me.lblGroupLabel.Text = "Group:"
        Me.lblGroupLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlServiceOrderInformation
        '
        Me.pnlServiceOrderInformation.BackColor = System.Drawing.SystemColors.Window
        Me.pnlServiceOrderInformation.Controls.Add(Me.pnlSODetails)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblSOID)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblSOIDLabel)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblServiceOrderInvoiced)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblServiceOrderCategory)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblSOCategory)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblServiceOrderLocation)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblSOLocation)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblServiceOrderDate)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblSODate)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblServiceOrderStatus)
        Me.pnlServiceOrderInformation.Controls.Add(Me.lblSOStatus)
        Me.pnlServiceOrderInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlServiceOrderInformation.Location = New System.Drawing.Point(0, 5)
        Me.pnlServiceOrderInformation.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlServiceOrderInformation.Name = "pnlServiceOrderInformation"
        Me.pnlServiceOrderInformation.Size = New System.Drawing.Size(611, 152)
        Me.pnlServiceOrderInformation.TabIndex = 57
        '
        'pnlSODetails
        '
        Me.pnlSODetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSODetails.Controls.Add(Me.pnlSOState)
        Me.pnlSODetails.Controls.Add(Me.pnlSOReviewed)
        Me.pnlSODetails.Controls.Add(Me.pnlServiceOrderService)
        Me.pnlSODetails.Location = New System.Drawing.Point(354, 21)
        Me.pnlSODetails.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSODetails.Name = "pnlSODetails"
        Me.pnlSODetails.Size = New System.Drawing.Size(355, 100)
        Me.pnlSODetails.TabIndex = 74
        '
        'pnlSOState
        '
        Me.pnlSOState.Controls.Add(Me.lblSOState)
        Me.pnlSOState.Controls.Add(Me.lblServiceOrderState)
        Me.pnlSOState.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSOState.Location = New System.Drawing.Point(0, 57)
        Me.pnlSOState.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSOState.Name = "pnlSOState"
        Me.pnlSOState.Size = New System.Drawing.Size(355, 25)
        Me.pnlSOState.TabIndex = 68
        '
        'lblSOState
        '
        Me.lblSOState.AutoEllipsis = True
        Me.lblSOState.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOState.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOState.HighlightBorder = False
        Me.lblSOState.Location = New System.Drawing.Point(1, 4)
        Me.lblSOState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOState.Name = "lblSOState"
        Me.lblSOState.Size = New System.Drawing.Size(72, 18)
        Me.lblSOState.TabIndex = 72
        Me.lblSOState.Text = "State:"
        Me.lblSOState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrderState
        '
        Me.lblServiceOrderState.AutoEllipsis = True
        Me.lblServiceOrderState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderState.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderState.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderState.HighlightBorder = False
        Me.lblServiceOrderState.Location = New System.Drawing.Point(71, 4)
        Me.lblServiceOrderState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderState.Name = "lblServiceOrderState"
        Me.lblServiceOrderState.Size = New System.Drawing.Size(250, 18)
        Me.lblServiceOrderState.TabIndex = 73
        Me.lblServiceOrderState.Text = "State"
        Me.lblServiceOrderState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSOReviewed
        '
        Me.pnlSOReviewed.Controls.Add(Me.lblSOReviewed)
        Me.pnlSOReviewed.Controls.Add(Me.lblServiceOrderReviewed)
        Me.pnlSOReviewed.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSOReviewed.Location = New System.Drawing.Point(0, 38)
        Me.pnlSOReviewed.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSOReviewed.Name = "pnlSOReviewed"
        Me.pnlSOReviewed.Size = New System.Drawing.Size(355, 19)
        Me.pnlSOReviewed.TabIndex = 67
        '
        'lblSOReviewed
        '
        Me.lblSOReviewed.AutoEllipsis = True
        Me.lblSOReviewed.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOReviewed.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOReviewed.HighlightBorder = False
        Me.lblSOReviewed.Location = New System.Drawing.Point(1, 1)
        Me.lblSOReviewed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOReviewed.Name = "lblSOReviewed"
        Me.lblSOReviewed.Size = New System.Drawing.Size(72, 18)
        Me.lblSOReviewed.TabIndex = 70
        Me.lblSOReviewed.Text = "Reviewed:"
        Me.lblSOReviewed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrderReviewed
        '
        Me.lblServiceOrderReviewed.AutoEllipsis = True
        Me.lblServiceOrderReviewed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderReviewed.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderReviewed.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderReviewed.HighlightBorder = False
        Me.lblServiceOrderReviewed.Location = New System.Drawing.Point(71, 1)
        Me.lblServiceOrderReviewed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderReviewed.Name = "lblServiceOrderReviewed"
        Me.lblServiceOrderReviewed.Size = New System.Drawing.Size(250, 18)
        Me.lblServiceOrderReviewed.TabIndex = 71
        Me.lblServiceOrderReviewed.Text = "Reviewed"
        Me.lblServiceOrderReviewed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlServiceOrderService
        '
        Me.pnlServiceOrderService.Controls.Add(Me.lblServiceOrderTime)
        Me.pnlServiceOrderService.Controls.Add(Me.lblSOTime)
        Me.pnlServiceOrderService.Controls.Add(Me.lblServiceOrderService)
        Me.pnlServiceOrderService.Controls.Add(Me.lblSOService)
        Me.pnlServiceOrderService.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlServiceOrderService.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.pnlServiceOrderService.Location = New System.Drawing.Point(0, 0)
        Me.pnlServiceOrderService.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlServiceOrderService.Name = "pnlServiceOrderService"
        Me.pnlServiceOrderService.Size = New System.Drawing.Size(355, 38)
        Me.pnlServiceOrderService.TabIndex = 66
        '
        'lblServiceOrderTime
        '
        Me.lblServiceOrderTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblServiceOrderTime.AutoEllipsis = True
        Me.lblServiceOrderTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderTime.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderTime.HighlightBorder = False
        Me.lblServiceOrderTime.Location = New System.Drawing.Point(71, 19)
        Me.lblServiceOrderTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderTime.Name = "lblServiceOrderTime"
        Me.lblServiceOrderTime.Size = New System.Drawing.Size(355, 18)
        Me.lblServiceOrderTime.TabIndex = 53
        Me.lblServiceOrderTime.Text = "StartTimeEndTime"
        Me.lblServiceOrderTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOTime
        '
        Me.lblSOTime.AutoEllipsis = True
        Me.lblSOTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOTime.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOTime.HighlightBorder = False
        Me.lblSOTime.Location = New System.Drawing.Point(1, 19)
        Me.lblSOTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOTime.Name = "lblSOTime"
        Me.lblSOTime.Size = New System.Drawing.Size(70, 18)
        Me.lblSOTime.TabIndex = 51
        Me.lblSOTime.Text = "Time:"
        Me.lblSOTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrderService
        '
        Me.lblServiceOrderService.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblServiceOrderService.AutoEllipsis = True
        Me.lblServiceOrderService.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderService.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderService.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderService.HighlightBorder = False
        Me.lblServiceOrderService.Location = New System.Drawing.Point(71, -1)
        Me.lblServiceOrderService.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderService.Name = "lblServiceOrderService"
        Me.lblServiceOrderService.Size = New System.Drawing.Size(355, 18)
        Me.lblServiceOrderService.TabIndex = 65
        Me.lblServiceOrderService.Text = "Service"
        Me.lblServiceOrderService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOService
        '
        Me.lblSOService.AutoEllipsis = True
        Me.lblSOService.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOService.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOService.HighlightBorder = False
        Me.lblSOService.Location = New System.Drawing.Point(1, -1)
        Me.lblSOService.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOService.Name = "lblSOService"
        Me.lblSOService.Size = New System.Drawing.Size(70, 18)
        Me.lblSOService.TabIndex = 64
        Me.lblSOService.Text = "Service:"
        Me.lblSOService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOID
        '
        Me.lblSOID.AutoEllipsis = True
        Me.lblSOID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOID.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOID.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOID.HighlightBorder = False
        Me.lblSOID.Location = New System.Drawing.Point(74, 60)
        Me.lblSOID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOID.Name = "lblSOID"
        Me.lblSOID.Size = New System.Drawing.Size(276, 18)
        Me.lblSOID.TabIndex = 69
        Me.lblSOID.Text = "SOID"
        Me.lblSOID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOIDLabel
        '
        Me.lblSOIDLabel.AutoEllipsis = True
        Me.lblSOIDLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOIDLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOIDLabel.HighlightBorder = False
        Me.lblSOIDLabel.Location = New System.Drawing.Point(5, 60)
        Me.lblSOIDLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOIDLabel.Name = "lblSOIDLabel"
        Me.lblSOIDLabel.Size = New System.Drawing.Size(72, 18)
        Me.lblSOIDLabel.TabIndex = 68
        Me.lblSOIDLabel.Text = "SO No.:"
        Me.lblSOIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrderInvoiced
        '
        Me.lblServiceOrderInvoiced.AutoEllipsis = True
        Me.lblServiceOrderInvoiced.AutoSize = True
        Me.lblServiceOrderInvoiced.ForeColor = System.Drawing.Color.Red
        Me.lblServiceOrderInvoiced.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderInvoiced.HighlightBorder = False
        Me.lblServiceOrderInvoiced.Location = New System.Drawing.Point(5, 82)
        Me.lblServiceOrderInvoiced.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderInvoiced.Name = "lblServiceOrderInvoiced"
        Me.lblServiceOrderInvoiced.Size = New System.Drawing.Size(168, 17)
        Me.lblServiceOrderInvoiced.TabIndex = 67
        Me.lblServiceOrderInvoiced.Text = "Items have been invoiced"
        Me.lblServiceOrderInvoiced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblServiceOrderInvoiced.Visible = False
        '
        'lblServiceOrderCategory
        '
        Me.lblServiceOrderCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblServiceOrderCategory.AutoEllipsis = True
        Me.lblServiceOrderCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderCategory.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderCategory.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderCategory.HighlightBorder = False
        Me.lblServiceOrderCategory.Location = New System.Drawing.Point(425, 0)
        Me.lblServiceOrderCategory.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderCategory.Name = "lblServiceOrderCategory"
        Me.lblServiceOrderCategory.Size = New System.Drawing.Size(253, 18)
        Me.lblServiceOrderCategory.TabIndex = 63
        Me.lblServiceOrderCategory.Text = "Category"
        Me.lblServiceOrderCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOCategory
        '
        Me.lblSOCategory.AutoEllipsis = True
        Me.lblSOCategory.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOCategory.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOCategory.HighlightBorder = False
        Me.lblSOCategory.Location = New System.Drawing.Point(355, 0)
        Me.lblSOCategory.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOCategory.Name = "lblSOCategory"
        Me.lblSOCategory.Size = New System.Drawing.Size(70, 18)
        Me.lblSOCategory.TabIndex = 62
        Me.lblSOCategory.Text = "Category:"
        Me.lblSOCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrderLocation
        '
        Me.lblServiceOrderLocation.AutoEllipsis = True
        Me.lblServiceOrderLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderLocation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderLocation.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderLocation.HighlightBorder = False
        Me.lblServiceOrderLocation.Location = New System.Drawing.Point(74, 20)
        Me.lblServiceOrderLocation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderLocation.Name = "lblServiceOrderLocation"
        Me.lblServiceOrderLocation.Size = New System.Drawing.Size(276, 18)
        Me.lblServiceOrderLocation.TabIndex = 56
        Me.lblServiceOrderLocation.Text = "Building - Room"
        Me.lblServiceOrderLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOLocation
        '
        Me.lblSOLocation.AutoEllipsis = True
        Me.lblSOLocation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOLocation.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOLocation.HighlightBorder = False
        Me.lblSOLocation.Location = New System.Drawing.Point(5, 20)
        Me.lblSOLocation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOLocation.Name = "lblSOLocation"
        Me.lblSOLocation.Size = New System.Drawing.Size(72, 18)
        Me.lblSOLocation.TabIndex = 55
        Me.lblSOLocation.Text = "Location:"
        Me.lblSOLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrderDate
        '
        Me.lblServiceOrderDate.AutoEllipsis = True
        Me.lblServiceOrderDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderDate.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderDate.HighlightBorder = False
        Me.lblServiceOrderDate.Location = New System.Drawing.Point(74, 0)
        Me.lblServiceOrderDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderDate.Name = "lblServiceOrderDate"
        Me.lblServiceOrderDate.Size = New System.Drawing.Size(276, 18)
        Me.lblServiceOrderDate.TabIndex = 49
        Me.lblServiceOrderDate.Text = "Date"
        Me.lblServiceOrderDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSODate
        '
        Me.lblSODate.AutoEllipsis = True
        Me.lblSODate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSODate.HighlighColor = System.Drawing.Color.Empty
        Me.lblSODate.HighlightBorder = False
        Me.lblSODate.Location = New System.Drawing.Point(5, 0)
        Me.lblSODate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSODate.Name = "lblSODate"
        Me.lblSODate.Size = New System.Drawing.Size(72, 18)
        Me.lblSODate.TabIndex = 47
        Me.lblSODate.Text = "Date:"
        Me.lblSODate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceOrderStatus
        '
        Me.lblServiceOrderStatus.AutoEllipsis = True
        Me.lblServiceOrderStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceOrderStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblServiceOrderStatus.HighlighColor = System.Drawing.Color.Empty
        Me.lblServiceOrderStatus.HighlightBorder = False
        Me.lblServiceOrderStatus.Location = New System.Drawing.Point(74, 40)
        Me.lblServiceOrderStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceOrderStatus.Name = "lblServiceOrderStatus"
        Me.lblServiceOrderStatus.Size = New System.Drawing.Size(276, 18)
        Me.lblServiceOrderStatus.TabIndex = 46
        Me.lblServiceOrderStatus.Text = "Status"
        Me.lblServiceOrderStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOStatus
        '
        Me.lblSOStatus.AutoEllipsis = True
        Me.lblSOStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOStatus.HighlighColor = System.Drawing.Color.Empty
        Me.lblSOStatus.HighlightBorder = False
        Me.lblSOStatus.Location = New System.Drawing.Point(5, 40)
        Me.lblSOStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSOStatus.Name = "lblSOStatus"
        Me.lblSOStatus.Size = New System.Drawing.Size(72, 18)
        Me.lblSOStatus.TabIndex = 44
        Me.lblSOStatus.Text = "Status:"
        Me.lblSOStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingInformation
        '
        Me.pnlBookingInformation.BackColor = System.Drawing.SystemColors.Window
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventType)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventTypeLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingID)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingIDLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingSetupType)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingSetupTypeLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingSetupCount)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingSetupCountLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingInvoiced)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventTime)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventTimeLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingLocation)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingLocationLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingStatus)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingReservedTime)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingStatusLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingReservedTimeLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventName)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingDate)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventNameLabel)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingDateLabel)
        Me.pnlBookingInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBookingInformation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlBookingInformation.Location = New System.Drawing.Point(0, 5)
        Me.pnlBookingInformation.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlBookingInformation.Name = "pnlBookingInformation"
        Me.pnlBookingInformation.Size = New System.Drawing.Size(611, 152)
        Me.pnlBookingInformation.TabIndex = 0
        '
        'lblBookingEventType
        '
        Me.lblBookingEventType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingEventType.AutoEllipsis = True
        Me.lblBookingEventType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingEventType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingEventType.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingEventType.HighlightBorder = False
        Me.lblBookingEventType.Location = New System.Drawing.Point(350, 40)
        Me.lblBookingEventType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingEventType.Name = "lblBookingEventType"
        Me.lblBookingEventType.Size = New System.Drawing.Size(611, 18)
        Me.lblBookingEventType.TabIndex = 71
        Me.lblBookingEventType.Text = "EventType"
        Me.lblBookingEventType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingEventTypeLabel
        '
        Me.lblBookingEventTypeLabel.AutoEllipsis = True
        Me.lblBookingEventTypeLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingEventTypeLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingEventTypeLabel.HighlightBorder = False
        Me.lblBookingEventTypeLabel.Location = New System.Drawing.Point(260, 40)
        Me.lblBookingEventTypeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingEventTypeLabel.Name = "lblBookingEventTypeLabel"
        Me.lblBookingEventTypeLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingEventTypeLabel.TabIndex = 70
        Me.lblBookingEventTypeLabel.Text = "Event Type:"
        Me.lblBookingEventTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingID
        '
        Me.lblBookingID.AutoEllipsis = True
        Me.lblBookingID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingID.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingID.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingID.HighlightBorder = False
        Me.lblBookingID.Location = New System.Drawing.Point(95, 80)
        Me.lblBookingID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingID.Name = "lblBookingID"
        Me.lblBookingID.Size = New System.Drawing.Size(165, 18)
        Me.lblBookingID.TabIndex = 69
        Me.lblBookingID.Text = "BookingID"
        Me.lblBookingID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingIDLabel
        '
        Me.lblBookingIDLabel.AutoEllipsis = True
        Me.lblBookingIDLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingIDLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingIDLabel.HighlightBorder = False
        Me.lblBookingIDLabel.Location = New System.Drawing.Point(5, 80)
        Me.lblBookingIDLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingIDLabel.Name = "lblBookingIDLabel"
        Me.lblBookingIDLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingIDLabel.TabIndex = 68
        Me.lblBookingIDLabel.Text = "Booking No.:"
        Me.lblBookingIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingSetupType
        '
        Me.lblBookingSetupType.AutoEllipsis = True
        Me.lblBookingSetupType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingSetupType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingSetupType.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingSetupType.HighlightBorder = False
        Me.lblBookingSetupType.Location = New System.Drawing.Point(95, 60)
        Me.lblBookingSetupType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingSetupType.Name = "lblBookingSetupType"
        Me.lblBookingSetupType.Size = New System.Drawing.Size(165, 18)
        Me.lblBookingSetupType.TabIndex = 67
        Me.lblBookingSetupType.Text = "SetupType"
        Me.lblBookingSetupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingSetupTypeLabel
        '
        Me.lblBookingSetupTypeLabel.AutoEllipsis = True
        Me.lblBookingSetupTypeLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingSetupTypeLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingSetupTypeLabel.HighlightBorder = False
        Me.lblBookingSetupTypeLabel.Location = New System.Drawing.Point(5, 60)
        Me.lblBookingSetupTypeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingSetupTypeLabel.Name = "lblBookingSetupTypeLabel"
        Me.lblBookingSetupTypeLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingSetupTypeLabel.TabIndex = 66
        Me.lblBookingSetupTypeLabel.Text = "Setup Type:"
        Me.lblBookingSetupTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingSetupCount
        '
        Me.lblBookingSetupCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingSetupCount.AutoEllipsis = True
        Me.lblBookingSetupCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingSetupCount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingSetupCount.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingSetupCount.HighlightBorder = False
        Me.lblBookingSetupCount.Location = New System.Drawing.Point(350, 80)
        Me.lblBookingSetupCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingSetupCount.Name = "lblBookingSetupCount"
        Me.lblBookingSetupCount.Size = New System.Drawing.Size(611, 18)
        Me.lblBookingSetupCount.TabIndex = 65
        Me.lblBookingSetupCount.Text = "SetupCount"
        Me.lblBookingSetupCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingSetupCountLabel
        '
        Me.lblBookingSetupCountLabel.AutoEllipsis = True
        Me.lblBookingSetupCountLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingSetupCountLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingSetupCountLabel.HighlightBorder = False
        Me.lblBookingSetupCountLabel.Location = New System.Drawing.Point(260, 80)
        Me.lblBookingSetupCountLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingSetupCountLabel.Name = "lblBookingSetupCountLabel"
        Me.lblBookingSetupCountLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingSetupCountLabel.TabIndex = 64
        Me.lblBookingSetupCountLabel.Text = "Setup Count:"
        Me.lblBookingSetupCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingInvoiced
        '
        Me.lblBookingInvoiced.AutoEllipsis = True
        Me.lblBookingInvoiced.AutoSize = True
        Me.lblBookingInvoiced.ForeColor = System.Drawing.Color.Red
        Me.lblBookingInvoiced.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingInvoiced.HighlightBorder = False
        Me.lblBookingInvoiced.Location = New System.Drawing.Point(5, 100)
        Me.lblBookingInvoiced.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingInvoiced.Name = "lblBookingInvoiced"
        Me.lblBookingInvoiced.Size = New System.Drawing.Size(168, 17)
        Me.lblBookingInvoiced.TabIndex = 63
        Me.lblBookingInvoiced.Text = "Items have been invoiced"
        Me.lblBookingInvoiced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBookingInvoiced.Visible = False
        '
        'lblBookingEventTime
        '
        Me.lblBookingEventTime.AutoEllipsis = True
        Me.lblBookingEventTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingEventTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingEventTime.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingEventTime.HighlightBorder = False
        Me.lblBookingEventTime.Location = New System.Drawing.Point(95, 40)
        Me.lblBookingEventTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingEventTime.Name = "lblBookingEventTime"
        Me.lblBookingEventTime.Size = New System.Drawing.Size(165, 18)
        Me.lblBookingEventTime.TabIndex = 38
        Me.lblBookingEventTime.Text = "StartTimeEndTime"
        Me.lblBookingEventTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingEventTimeLabel
        '
        Me.lblBookingEventTimeLabel.AutoEllipsis = True
        Me.lblBookingEventTimeLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingEventTimeLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingEventTimeLabel.HighlightBorder = False
        Me.lblBookingEventTimeLabel.Location = New System.Drawing.Point(5, 40)
        Me.lblBookingEventTimeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingEventTimeLabel.Name = "lblBookingEventTimeLabel"
        Me.lblBookingEventTimeLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingEventTimeLabel.TabIndex = 37
        Me.lblBookingEventTimeLabel.Text = "Event:"
        Me.lblBookingEventTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingLocation
        '
        Me.lblBookingLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingLocation.AutoEllipsis = True
        Me.lblBookingLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingLocation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingLocation.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingLocation.HighlightBorder = False
        Me.lblBookingLocation.Location = New System.Drawing.Point(350, 20)
        Me.lblBookingLocation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingLocation.Name = "lblBookingLocation"
        Me.lblBookingLocation.Size = New System.Drawing.Size(611, 18)
        Me.lblBookingLocation.TabIndex = 9
        Me.lblBookingLocation.Text = "Building - Room"
        Me.lblBookingLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingLocationLabel
        '
        Me.lblBookingLocationLabel.AutoEllipsis = True
        Me.lblBookingLocationLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingLocationLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingLocationLabel.HighlightBorder = False
        Me.lblBookingLocationLabel.Location = New System.Drawing.Point(260, 20)
        Me.lblBookingLocationLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingLocationLabel.Name = "lblBookingLocationLabel"
        Me.lblBookingLocationLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingLocationLabel.TabIndex = 8
        Me.lblBookingLocationLabel.Text = "Location:"
        Me.lblBookingLocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingStatus
        '
        Me.lblBookingStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingStatus.AutoEllipsis = True
        Me.lblBookingStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingStatus.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingStatus.HighlightBorder = False
        Me.lblBookingStatus.Location = New System.Drawing.Point(350, 60)
        Me.lblBookingStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingStatus.Name = "lblBookingStatus"
        Me.lblBookingStatus.Size = New System.Drawing.Size(611, 18)
        Me.lblBookingStatus.TabIndex = 7
        Me.lblBookingStatus.Text = "Status"
        Me.lblBookingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingReservedTime
        '
        Me.lblBookingReservedTime.AutoEllipsis = True
        Me.lblBookingReservedTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingReservedTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingReservedTime.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingReservedTime.HighlightBorder = False
        Me.lblBookingReservedTime.Location = New System.Drawing.Point(95, 20)
        Me.lblBookingReservedTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingReservedTime.Name = "lblBookingReservedTime"
        Me.lblBookingReservedTime.Size = New System.Drawing.Size(165, 18)
        Me.lblBookingReservedTime.TabIndex = 6
        Me.lblBookingReservedTime.Text = "StartTimeEndTime"
        Me.lblBookingReservedTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingStatusLabel
        '
        Me.lblBookingStatusLabel.AutoEllipsis = True
        Me.lblBookingStatusLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingStatusLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingStatusLabel.HighlightBorder = False
        Me.lblBookingStatusLabel.Location = New System.Drawing.Point(260, 60)
        Me.lblBookingStatusLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingStatusLabel.Name = "lblBookingStatusLabel"
        Me.lblBookingStatusLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingStatusLabel.TabIndex = 5
        Me.lblBookingStatusLabel.Text = "Status:"
        Me.lblBookingStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingReservedTimeLabel
        '
        Me.lblBookingReservedTimeLabel.AutoEllipsis = True
        Me.lblBookingReservedTimeLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingReservedTimeLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingReservedTimeLabel.HighlightBorder = False
        Me.lblBookingReservedTimeLabel.Location = New System.Drawing.Point(5, 20)
        Me.lblBookingReservedTimeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingReservedTimeLabel.Name = "lblBookingReservedTimeLabel"
        Me.lblBookingReservedTimeLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingReservedTimeLabel.TabIndex = 4
        Me.lblBookingReservedTimeLabel.Text = "Reserved:"
        Me.lblBookingReservedTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingEventName
        '
        Me.lblBookingEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingEventName.AutoEllipsis = True
        Me.lblBookingEventName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingEventName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingEventName.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingEventName.HighlightBorder = False
        Me.lblBookingEventName.Location = New System.Drawing.Point(350, 0)
        Me.lblBookingEventName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingEventName.Name = "lblBookingEventName"
        Me.lblBookingEventName.Size = New System.Drawing.Size(611, 18)
        Me.lblBookingEventName.TabIndex = 3
        Me.lblBookingEventName.Text = "Event"
        Me.lblBookingEventName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingDate
        '
        Me.lblBookingDate.AutoEllipsis = True
        Me.lblBookingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingDate.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingDate.HighlightBorder = False
        Me.lblBookingDate.Location = New System.Drawing.Point(95, 0)
        Me.lblBookingDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingDate.Name = "lblBookingDate"
        Me.lblBookingDate.Size = New System.Drawing.Size(165, 18)
        Me.lblBookingDate.TabIndex = 2
        Me.lblBookingDate.Text = "Date"
        Me.lblBookingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingEventNameLabel
        '
        Me.lblBookingEventNameLabel.AutoEllipsis = True
        Me.lblBookingEventNameLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingEventNameLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingEventNameLabel.HighlightBorder = False
        Me.lblBookingEventNameLabel.Location = New System.Drawing.Point(260, 0)
        Me.lblBookingEventNameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingEventNameLabel.Name = "lblBookingEventNameLabel"
        Me.lblBookingEventNameLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingEventNameLabel.TabIndex = 1
        Me.lblBookingEventNameLabel.Text = "Event Name:"
        Me.lblBookingEventNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingDateLabel
        '
        Me.lblBookingDateLabel.AutoEllipsis = True
        Me.lblBookingDateLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingDateLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookingDateLabel.HighlightBorder = False
        Me.lblBookingDateLabel.Location = New System.Drawing.Point(5, 0)
        Me.lblBookingDateLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBookingDateLabel.Name = "lblBookingDateLabel"
        Me.lblBookingDateLabel.Size = New System.Drawing.Size(90, 18)
        Me.lblBookingDateLabel.TabIndex = 0
        Me.lblBookingDateLabel.Text = "Date:"
        Me.lblBookingDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.HighlighColor = System.Drawing.Color.Empty
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(611, 5)
        Me.Label12.TabIndex = 70
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSummaryControls
        '
        Me.pnlSummaryControls.Controls.Add(Me.btnOutlook)
        Me.pnlSummaryControls.Controls.Add(Me.btnUpdatePricing)
        Me.pnlSummaryControls.Controls.Add(Me.btnUpdateStatus)
        Me.pnlSummaryControls.Controls.Add(Me.btnPrint)
        Me.pnlSummaryControls.Controls.Add(Me.btnEdit)
        Me.pnlSummaryControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSummaryControls.Location = New System.Drawing.Point(615, 0)
        Me.pnlSummaryControls.Margin = New System.Windows.Forms.Padding(4)
    End Sub
End Class
