Partial Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.pnlBookingsBody.Controls.Add(Me.Label208)
        Me.pnlBookingsBody.Controls.Add(Me.Label209)
        Me.pnlBookingsBody.Controls.Add(Me.Label210)
        Me.pnlBookingsBody.Controls.Add(Me.Label211)
        Me.pnlBookingsBody.Controls.Add(Me.Label212)
        Me.pnlBookingsBody.Controls.Add(Me.Label213)
        Me.pnlBookingsBody.Controls.Add(Me.Label214)
        Me.pnlBookingsBody.Controls.Add(Me.Label215)
        Me.pnlBookingsBody.Controls.Add(Me.Label216)
        Me.pnlBookingsBody.Controls.Add(Me.Label217)
        Me.pnlBookingsBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookingsBody.Name = "pnlBookingsBody"
        Me.pnlBookingsBody.Size = New System.Drawing.Size(999, 1194)
        Me.pnlBookingsBody.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(2, 1193)
        Me.Label25.TabIndex = 111
        Me.Label25.Text = "Label3"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(997, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(2, 1193)
        Me.Label18.TabIndex = 34
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(0, 1193)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(999, 1)
        Me.Label11.TabIndex = 33
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label134.AutoEllipsis = True
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label134.HighlightBorder = False
        Me.Label134.Location = New System.Drawing.Point(856, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(2, 1194)
        Me.Label134.TabIndex = 146
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label133.AutoEllipsis = True
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label133.HighlightBorder = False
        Me.Label133.Location = New System.Drawing.Point(713, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(2, 1194)
        Me.Label133.TabIndex = 145
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label132.AutoEllipsis = True
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label132.HighlightBorder = False
        Me.Label132.Location = New System.Drawing.Point(570, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(2, 1194)
        Me.Label132.TabIndex = 144
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label131.AutoEllipsis = True
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label131.HighlightBorder = False
        Me.Label131.Location = New System.Drawing.Point(427, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(2, 1194)
        Me.Label131.TabIndex = 143
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label130.AutoEllipsis = True
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label130.HighlightBorder = False
        Me.Label130.Location = New System.Drawing.Point(284, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(2, 1194)
        Me.Label130.TabIndex = 142
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label129.AutoEllipsis = True
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label129.HighlightBorder = False
        Me.Label129.Location = New System.Drawing.Point(141, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(2, 1194)
        Me.Label129.TabIndex = 141
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label127.AutoEllipsis = True
        Me.Label127.BackColor = System.Drawing.SystemColors.Control
        Me.Label127.HighlightBorder = False
        Me.Label127.Location = New System.Drawing.Point(0, 561)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(999, 1)
        Me.Label127.TabIndex = 140
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label128
        '
        Me.Label128.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label128.AutoEllipsis = True
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label128.HighlightBorder = False
        Me.Label128.Location = New System.Drawing.Point(0, 585)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(999, 2)
        Me.Label128.TabIndex = 139
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label125
        '
        Me.Label125.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label125.AutoEllipsis = True
        Me.Label125.BackColor = System.Drawing.SystemColors.Control
        Me.Label125.HighlightBorder = False
        Me.Label125.Location = New System.Drawing.Point(0, 513)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(999, 1)
        Me.Label125.TabIndex = 138
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label126
        '
        Me.Label126.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label126.AutoEllipsis = True
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label126.HighlightBorder = False
        Me.Label126.Location = New System.Drawing.Point(0, 537)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(999, 2)
        Me.Label126.TabIndex = 137
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label123.AutoEllipsis = True
        Me.Label123.BackColor = System.Drawing.SystemColors.Control
        Me.Label123.HighlightBorder = False
        Me.Label123.Location = New System.Drawing.Point(0, 465)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(999, 1)
        Me.Label123.TabIndex = 136
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label124
        '
        Me.Label124.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label124.AutoEllipsis = True
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label124.HighlightBorder = False
        Me.Label124.Location = New System.Drawing.Point(0, 489)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(999, 2)
        Me.Label124.TabIndex = 135
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label121
        '
        Me.Label121.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label121.AutoEllipsis = True
        Me.Label121.BackColor = System.Drawing.SystemColors.Control
        Me.Label121.HighlightBorder = False
        Me.Label121.Location = New System.Drawing.Point(0, 417)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(999, 1)
        Me.Label121.TabIndex = 134
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label122
        '
        Me.Label122.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label122.AutoEllipsis = True
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label122.HighlightBorder = False
        Me.Label122.Location = New System.Drawing.Point(0, 441)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(999, 2)
        Me.Label122.TabIndex = 133
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label119.AutoEllipsis = True
        Me.Label119.BackColor = System.Drawing.SystemColors.Control
        Me.Label119.HighlightBorder = False
        Me.Label119.Location = New System.Drawing.Point(0, 369)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(999, 1)
        Me.Label119.TabIndex = 132
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label120.AutoEllipsis = True
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label120.HighlightBorder = False
        Me.Label120.Location = New System.Drawing.Point(0, 393)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(999, 2)
        Me.Label120.TabIndex = 131
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label117.AutoEllipsis = True
        Me.Label117.BackColor = System.Drawing.SystemColors.Control
        Me.Label117.HighlightBorder = False
        Me.Label117.Location = New System.Drawing.Point(0, 321)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(999, 1)
        Me.Label117.TabIndex = 130
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label118.AutoEllipsis = True
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label118.HighlightBorder = False
        Me.Label118.Location = New System.Drawing.Point(0, 345)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(999, 2)
        Me.Label118.TabIndex = 129
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label115
        '
        Me.Label115.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label115.AutoEllipsis = True
        Me.Label115.BackColor = System.Drawing.SystemColors.Control
        Me.Label115.HighlightBorder = False
        Me.Label115.Location = New System.Drawing.Point(0, 273)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(999, 1)
        Me.Label115.TabIndex = 128
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label116.AutoEllipsis = True
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label116.HighlightBorder = False
        Me.Label116.Location = New System.Drawing.Point(0, 297)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(999, 2)
        Me.Label116.TabIndex = 127
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label113.AutoEllipsis = True
        Me.Label113.BackColor = System.Drawing.SystemColors.Control
        Me.Label113.HighlightBorder = False
        Me.Label113.Location = New System.Drawing.Point(0, 225)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(999, 1)
        Me.Label113.TabIndex = 126
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label114.AutoEllipsis = True
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label114.HighlightBorder = False
        Me.Label114.Location = New System.Drawing.Point(0, 249)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(999, 2)
        Me.Label114.TabIndex = 125
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label112.AutoEllipsis = True
        Me.Label112.BackColor = System.Drawing.SystemColors.Control
        Me.Label112.HighlightBorder = False
        Me.Label112.Location = New System.Drawing.Point(0, 177)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(999, 1)
        Me.Label112.TabIndex = 124
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label111.AutoEllipsis = True
        Me.Label111.BackColor = System.Drawing.SystemColors.Control
        Me.Label111.HighlightBorder = False
        Me.Label111.Location = New System.Drawing.Point(0, 129)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(999, 1)
        Me.Label111.TabIndex = 123
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label110.AutoEllipsis = True
        Me.Label110.BackColor = System.Drawing.SystemColors.Control
        Me.Label110.HighlightBorder = False
        Me.Label110.Location = New System.Drawing.Point(0, 81)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(999, 1)
        Me.Label110.TabIndex = 122
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label74.AutoEllipsis = True
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.HighlightBorder = False
        Me.Label74.Location = New System.Drawing.Point(0, 201)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(999, 2)
        Me.Label74.TabIndex = 118
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label73.AutoEllipsis = True
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label73.HighlightBorder = False
        Me.Label73.Location = New System.Drawing.Point(0, 153)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(999, 2)
        Me.Label73.TabIndex = 117
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label72.AutoEllipsis = True
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label72.HighlightBorder = False
        Me.Label72.Location = New System.Drawing.Point(0, 105)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(999, 2)
        Me.Label72.TabIndex = 116
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label71.AutoEllipsis = True
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.HighlightBorder = False
        Me.Label71.Location = New System.Drawing.Point(0, 57)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(999, 2)
        Me.Label71.TabIndex = 115
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.AutoEllipsis = True
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.HighlightBorder = False
        Me.Label70.Location = New System.Drawing.Point(0, 9)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(999, 2)
        Me.Label70.TabIndex = 114
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label108.AutoEllipsis = True
        Me.Label108.BackColor = System.Drawing.SystemColors.Control
        Me.Label108.HighlightBorder = False
        Me.Label108.Location = New System.Drawing.Point(0, 33)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(999, 1)
        Me.Label108.TabIndex = 120
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoEllipsis = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.HighlightBorder = False
        Me.Label33.Location = New System.Drawing.Point(0, 1137)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(999, 1)
        Me.Label33.TabIndex = 170
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label195
        '
        Me.Label195.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label195.AutoEllipsis = True
        Me.Label195.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label195.HighlightBorder = False
        Me.Label195.Location = New System.Drawing.Point(0, 1161)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(999, 2)
        Me.Label195.TabIndex = 169
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label196
        '
        Me.Label196.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label196.AutoEllipsis = True
        Me.Label196.BackColor = System.Drawing.SystemColors.Control
        Me.Label196.HighlightBorder = False
        Me.Label196.Location = New System.Drawing.Point(0, 1089)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(999, 1)
        Me.Label196.TabIndex = 168
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label197
        '
        Me.Label197.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label197.AutoEllipsis = True
        Me.Label197.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label197.HighlightBorder = False
        Me.Label197.Location = New System.Drawing.Point(0, 1113)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(999, 2)
        Me.Label197.TabIndex = 167
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label198
        '
        Me.Label198.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label198.AutoEllipsis = True
        Me.Label198.BackColor = System.Drawing.SystemColors.Control
        Me.Label198.HighlightBorder = False
        Me.Label198.Location = New System.Drawing.Point(0, 1041)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(999, 1)
        Me.Label198.TabIndex = 166
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label199
        '
        Me.Label199.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label199.AutoEllipsis = True
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label199.HighlightBorder = False
        Me.Label199.Location = New System.Drawing.Point(0, 1065)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(999, 2)
        Me.Label199.TabIndex = 165
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label200
        '
        Me.Label200.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label200.AutoEllipsis = True
        Me.Label200.BackColor = System.Drawing.SystemColors.Control
        Me.Label200.HighlightBorder = False
        Me.Label200.Location = New System.Drawing.Point(0, 993)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(999, 1)
        Me.Label200.TabIndex = 164
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label201
        '
        Me.Label201.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label201.AutoEllipsis = True
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label201.HighlightBorder = False
        Me.Label201.Location = New System.Drawing.Point(0, 1017)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(999, 2)
        Me.Label201.TabIndex = 163
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label202
        '
        Me.Label202.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label202.AutoEllipsis = True
        Me.Label202.BackColor = System.Drawing.SystemColors.Control
        Me.Label202.HighlightBorder = False
        Me.Label202.Location = New System.Drawing.Point(0, 945)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(999, 1)
        Me.Label202.TabIndex = 162
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label203
        '
        Me.Label203.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label203.AutoEllipsis = True
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label203.HighlightBorder = False
        Me.Label203.Location = New System.Drawing.Point(0, 969)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(999, 2)
        Me.Label203.TabIndex = 161
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label204
        '
        Me.Label204.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label204.AutoEllipsis = True
        Me.Label204.BackColor = System.Drawing.SystemColors.Control
        Me.Label204.HighlightBorder = False
        Me.Label204.Location = New System.Drawing.Point(0, 897)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(999, 1)
        Me.Label204.TabIndex = 160
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label205
        '
        Me.Label205.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label205.AutoEllipsis = True
        Me.Label205.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label205.HighlightBorder = False
        Me.Label205.Location = New System.Drawing.Point(0, 921)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(999, 2)
        Me.Label205.TabIndex = 159
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label206
        '
        Me.Label206.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label206.AutoEllipsis = True
        Me.Label206.BackColor = System.Drawing.SystemColors.Control
        Me.Label206.HighlightBorder = False
        Me.Label206.Location = New System.Drawing.Point(0, 849)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(999, 1)
        Me.Label206.TabIndex = 158
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label207
        '
        Me.Label207.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label207.AutoEllipsis = True
        Me.Label207.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label207.HighlightBorder = False
        Me.Label207.Location = New System.Drawing.Point(0, 873)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(999, 2)
        Me.Label207.TabIndex = 157
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label208
        '
        Me.Label208.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label208.AutoEllipsis = True
        Me.Label208.BackColor = System.Drawing.SystemColors.Control
        Me.Label208.HighlightBorder = False
        Me.Label208.Location = New System.Drawing.Point(0, 801)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(999, 1)
        Me.Label208.TabIndex = 156
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label209
        '
        Me.Label209.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label209.AutoEllipsis = True
        Me.Label209.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label209.HighlightBorder = False
        Me.Label209.Location = New System.Drawing.Point(0, 825)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(999, 2)
        Me.Label209.TabIndex = 155
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label210
        '
        Me.Label210.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label210.AutoEllipsis = True
        Me.Label210.BackColor = System.Drawing.SystemColors.Control
        Me.Label210.HighlightBorder = False
        Me.Label210.Location = New System.Drawing.Point(0, 753)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(999, 1)
        Me.Label210.TabIndex = 154
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label211
        '
        Me.Label211.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label211.AutoEllipsis = True
        Me.Label211.BackColor = System.Drawing.SystemColors.Control
        Me.Label211.HighlightBorder = False
        Me.Label211.Location = New System.Drawing.Point(0, 705)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(999, 1)
        Me.Label211.TabIndex = 153
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label212
        '
        Me.Label212.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label212.AutoEllipsis = True
        Me.Label212.BackColor = System.Drawing.SystemColors.Control
        Me.Label212.HighlightBorder = False
        Me.Label212.Location = New System.Drawing.Point(0, 657)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(999, 1)
        Me.Label212.TabIndex = 152
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label213
        '
        Me.Label213.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label213.AutoEllipsis = True
        Me.Label213.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label213.HighlightBorder = False
        Me.Label213.Location = New System.Drawing.Point(0, 777)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(999, 2)
        Me.Label213.TabIndex = 150
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label214
        '
        Me.Label214.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label214.AutoEllipsis = True
        Me.Label214.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label214.HighlightBorder = False
        Me.Label214.Location = New System.Drawing.Point(0, 729)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(999, 2)
        Me.Label214.TabIndex = 149
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label215
        '
        Me.Label215.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label215.AutoEllipsis = True
        Me.Label215.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label215.HighlightBorder = False
        Me.Label215.Location = New System.Drawing.Point(0, 681)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(999, 2)
        Me.Label215.TabIndex = 148
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label216
        '
        Me.Label216.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label216.AutoEllipsis = True
        Me.Label216.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label216.HighlightBorder = False
        Me.Label216.Location = New System.Drawing.Point(0, 633)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(999, 2)
        Me.Label216.TabIndex = 147
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label217
        '
        Me.Label217.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label217.AutoEllipsis = True
        Me.Label217.BackColor = System.Drawing.SystemColors.Control
        Me.Label217.HighlightBorder = False
        Me.Label217.Location = New System.Drawing.Point(0, 609)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(999, 1)
        Me.Label217.TabIndex = 151
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingsHeaderBase
        '
        Me.pnlBookingsHeaderBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookingsHeaderBase.AutoScroll = True
        Me.pnlBookingsHeaderBase.Controls.Add(Me.Label17)
        Me.pnlBookingsHeaderBase.Controls.Add(Me.pnlBookingsHeader)
        Me.pnlBookingsHeaderBase.Location = New System.Drawing.Point(90, 0)
        Me.pnlBookingsHeaderBase.Name = "pnlBookingsHeaderBase"
        Me.pnlBookingsHeaderBase.Size = New System.Drawing.Size(1009, 70)
        Me.pnlBookingsHeaderBase.TabIndex = 28
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(1068, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 53)
        Me.Label17.TabIndex = 31
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingsHeader
        '
        Me.pnlBookingsHeader.Controls.Add(Me.Label24)
        Me.pnlBookingsHeader.Controls.Add(Me.Label37)
        Me.pnlBookingsHeader.Controls.Add(Me.lblDay7)
        Me.pnlBookingsHeader.Controls.Add(Me.Label35)
        Me.pnlBookingsHeader.Controls.Add(Me.lblDay6)
        Me.pnlBookingsHeader.Controls.Add(Me.Label28)
        Me.pnlBookingsHeader.Controls.Add(Me.lblDay5)
        Me.pnlBookingsHeader.Controls.Add(Me.Label34)
        Me.pnlBookingsHeader.Controls.Add(Me.lblDay4)
        Me.pnlBookingsHeader.Controls.Add(Me.Label32)
        Me.pnlBookingsHeader.Controls.Add(Me.lblDay3)
        Me.pnlBookingsHeader.Controls.Add(Me.Label27)
        Me.pnlBookingsHeader.Controls.Add(Me.lblDay2)
        Me.pnlBookingsHeader.Controls.Add(Me.Label26)
        Me.pnlBookingsHeader.Controls.Add(Me.lblDay1)
        Me.pnlBookingsHeader.Controls.Add(Me.lblSelectedRoom)
        Me.pnlBookingsHeader.Controls.Add(Me.Label23)
        Me.pnlBookingsHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookingsHeader.Name = "pnlBookingsHeader"
        Me.pnlBookingsHeader.Size = New System.Drawing.Size(1068, 52)
        Me.pnlBookingsHeader.TabIndex = 27
        '
        'Label24
        '
        Me.Label24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoEllipsis = True
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(2, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(999, 2)
        Me.Label24.TabIndex = 111
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(1001, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(2, 33)
        Me.Label37.TabIndex = 124
        Me.Label37.Text = "Label3"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDay7
        '
        Me.lblDay7.AutoEllipsis = True
        Me.lblDay7.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDay7.HighlightBorder = False
        Me.lblDay7.Location = New System.Drawing.Point(860, 19)
        Me.lblDay7.Name = "lblDay7"
        Me.lblDay7.Size = New System.Drawing.Size(141, 33)
        Me.lblDay7.TabIndex = 123
        Me.lblDay7.Text = "Day 7"
        Me.lblDay7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.HighlightBorder = False
        Me.Label35.Location = New System.Drawing.Point(858, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(2, 33)
        Me.Label35.TabIndex = 122
        Me.Label35.Text = "Label3"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDay6
        '
        Me.lblDay6.AutoEllipsis = True
        Me.lblDay6.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDay6.HighlightBorder = False
        Me.lblDay6.Location = New System.Drawing.Point(717, 19)
        Me.lblDay6.Name = "lblDay6"
        Me.lblDay6.Size = New System.Drawing.Size(141, 33)
        Me.lblDay6.TabIndex = 121
        Me.lblDay6.Text = "Day 6"
        Me.lblDay6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label28.HighlightBorder = False
        Me.Label28.Location = New System.Drawing.Point(715, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(2, 33)
        Me.Label28.TabIndex = 120
        Me.Label28.Text = "Label3"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDay5
        '
        Me.lblDay5.AutoEllipsis = True
        Me.lblDay5.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDay5.HighlightBorder = False
        Me.lblDay5.Location = New System.Drawing.Point(574, 19)
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Size = New System.Drawing.Size(141, 33)
        Me.lblDay5.TabIndex = 119
        Me.lblDay5.Text = "Day 5"
        Me.lblDay5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoEllipsis = True
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.HighlightBorder = False
        Me.Label34.Location = New System.Drawing.Point(572, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(2, 33)
        Me.Label34.TabIndex = 118
        Me.Label34.Text = "Label3"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDay4
        '
        Me.lblDay4.AutoEllipsis = True
        Me.lblDay4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDay4.HighlightBorder = False
        Me.lblDay4.Location = New System.Drawing.Point(431, 19)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(141, 33)
        Me.lblDay4.TabIndex = 117
        Me.lblDay4.Text = "Day 4"
        Me.lblDay4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(429, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(2, 33)
        Me.Label32.TabIndex = 116
        Me.Label32.Text = "Label3"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDay3
        '
        Me.lblDay3.AutoEllipsis = True
        Me.lblDay3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDay3.HighlightBorder = False
        Me.lblDay3.Location = New System.Drawing.Point(288, 19)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(141, 33)
        Me.lblDay3.TabIndex = 115
        Me.lblDay3.Text = "Day 3"
        Me.lblDay3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(286, 19)
        Me.Label27.Name = "Label27"
    End Sub

End Class
