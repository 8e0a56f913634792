Partial Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Label27.Size = New System.Drawing.Size(2, 33)
        Me.Label27.TabIndex = 114
        Me.Label27.Text = "Label3"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDay2.AutoEllipsis = True
        Me.lblDay2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDay2.HighlightBorder = False
        Me.lblDay2.Location = New System.Drawing.Point(145, 19)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(141, 33)
        Me.lblDay2.TabIndex = 113
        Me.lblDay2.Text = "Day 2"
        Me.lblDay2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label26.AutoEllipsis = True
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(143, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(2, 33)
        Me.Label26.TabIndex = 112
        Me.Label26.Text = "Label3"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDay1.AutoEllipsis = True
        Me.lblDay1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDay1.HighlightBorder = False
        Me.lblDay1.Location = New System.Drawing.Point(2, 19)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(141, 33)
        Me.lblDay1.TabIndex = 1
        Me.lblDay1.Text = "Day 1"
        Me.lblDay1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSelectedRoom.AutoEllipsis = True
        Me.lblSelectedRoom.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelectedRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedRoom.HighlightBorder = False
        Me.lblSelectedRoom.Location = New System.Drawing.Point(2, 0)
        Me.lblSelectedRoom.Name = "lblSelectedRoom"
        Me.lblSelectedRoom.Size = New System.Drawing.Size(1066, 19)
        Me.lblSelectedRoom.TabIndex = 0
        Me.lblSelectedRoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label23.AutoEllipsis = True
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(2, 52)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = "Label3"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlTime.BackColor = System.Drawing.SystemColors.Info
        Me.pnlTime.Controls.Add(Me.lblTimeFooterLine)
        Me.pnlTime.Controls.Add(Me.pnlRoomHideAutoScroll)
        Me.pnlTime.Controls.Add(Me.Label22)
        Me.pnlTime.Controls.Add(Me.pnlTimeBase)
        Me.pnlTime.Controls.Add(Me.lblTime)
        Me.pnlTime.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTime.Location = New System.Drawing.Point(0, 0)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(90, 1324)
        Me.pnlTime.TabIndex = 49
        Me.lblTimeFooterLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeFooterLine.AutoEllipsis = True
        Me.lblTimeFooterLine.BackColor = System.Drawing.SystemColors.Info
        Me.lblTimeFooterLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimeFooterLine.HighlightBorder = False
        Me.lblTimeFooterLine.Location = New System.Drawing.Point(0, 1305)
        Me.lblTimeFooterLine.Name = "lblTimeFooterLine"
        Me.lblTimeFooterLine.Size = New System.Drawing.Size(90, 2)
        Me.lblTimeFooterLine.TabIndex = 118
        Me.lblTimeFooterLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlRoomHideAutoScroll.BackColor = System.Drawing.SystemColors.Info
        Me.pnlRoomHideAutoScroll.Controls.Add(Me.Label38)
        Me.pnlRoomHideAutoScroll.Controls.Add(Me.lblTimeBlank)
        Me.pnlRoomHideAutoScroll.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRoomHideAutoScroll.Location = New System.Drawing.Point(71, 52)
        Me.pnlRoomHideAutoScroll.Name = "pnlRoomHideAutoScroll"
        Me.pnlRoomHideAutoScroll.Size = New System.Drawing.Size(19, 1272)
        Me.pnlRoomHideAutoScroll.TabIndex = 114
        Me.Label38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoEllipsis = True
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.HighlightBorder = False
        Me.Label38.Location = New System.Drawing.Point(0, 1253)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 2)
        Me.Label38.TabIndex = 118
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTimeBlank.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeBlank.AutoEllipsis = True
        Me.lblTimeBlank.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblTimeBlank.HighlightBorder = False
        Me.lblTimeBlank.Location = New System.Drawing.Point(0, 1196)
        Me.lblTimeBlank.Name = "lblTimeBlank"
        Me.lblTimeBlank.Size = New System.Drawing.Size(19, 57)
        Me.lblTimeBlank.TabIndex = 0
        Me.lblTimeBlank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.AutoEllipsis = True
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(0, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 2)
        Me.Label22.TabIndex = 113
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlTimeBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTimeBase.AutoScroll = True
        Me.pnlTimeBase.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlTimeBase.Controls.Add(Me.pnlTicks)
        Me.pnlTimeBase.Location = New System.Drawing.Point(0, 52)
        Me.pnlTimeBase.Name = "pnlTimeBase"
        Me.pnlTimeBase.Size = New System.Drawing.Size(90, 1253)
        Me.pnlTimeBase.TabIndex = 0
        Me.pnlTicks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTicks.BackColor = System.Drawing.SystemColors.Info
        Me.pnlTicks.Controls.Add(Me.lblHour24)
        Me.pnlTicks.Controls.Add(Me.lblTick24)
        Me.pnlTicks.Controls.Add(Me.lblTick2345)
        Me.pnlTicks.Controls.Add(Me.lblTick2330)
        Me.pnlTicks.Controls.Add(Me.lblTick2315)
        Me.pnlTicks.Controls.Add(Me.lblHour23)
        Me.pnlTicks.Controls.Add(Me.lblTick23)
        Me.pnlTicks.Controls.Add(Me.lblTick2245)
        Me.pnlTicks.Controls.Add(Me.lblTick2230)
        Me.pnlTicks.Controls.Add(Me.lblTick2215)
        Me.pnlTicks.Controls.Add(Me.lblHour22)
        Me.pnlTicks.Controls.Add(Me.lblTick22)
        Me.pnlTicks.Controls.Add(Me.lblTick2145)
        Me.pnlTicks.Controls.Add(Me.lblTick2130)
        Me.pnlTicks.Controls.Add(Me.lblTick2115)
        Me.pnlTicks.Controls.Add(Me.lblHour21)
        Me.pnlTicks.Controls.Add(Me.lblTick21)
        Me.pnlTicks.Controls.Add(Me.lblTick2045)
        Me.pnlTicks.Controls.Add(Me.lblTick2030)
        Me.pnlTicks.Controls.Add(Me.lblTick2015)
        Me.pnlTicks.Controls.Add(Me.lblHour20)
        Me.pnlTicks.Controls.Add(Me.lblTick20)
        Me.pnlTicks.Controls.Add(Me.lblTick1945)
        Me.pnlTicks.Controls.Add(Me.lblTick1930)
        Me.pnlTicks.Controls.Add(Me.lblTick1915)
        Me.pnlTicks.Controls.Add(Me.lblHour19)
        Me.pnlTicks.Controls.Add(Me.lblTick19)
        Me.pnlTicks.Controls.Add(Me.lblTick1845)
        Me.pnlTicks.Controls.Add(Me.lblTick1830)
        Me.pnlTicks.Controls.Add(Me.lblTick1815)
        Me.pnlTicks.Controls.Add(Me.lblHour18)
        Me.pnlTicks.Controls.Add(Me.lblTick18)
        Me.pnlTicks.Controls.Add(Me.lblTick1745)
        Me.pnlTicks.Controls.Add(Me.lblTick1730)
        Me.pnlTicks.Controls.Add(Me.lblTick1715)
        Me.pnlTicks.Controls.Add(Me.lblHour17)
        Me.pnlTicks.Controls.Add(Me.lblTick17)
        Me.pnlTicks.Controls.Add(Me.lblTick1645)
        Me.pnlTicks.Controls.Add(Me.lblTick1630)
        Me.pnlTicks.Controls.Add(Me.lblTick1615)
        Me.pnlTicks.Controls.Add(Me.lblHour16)
        Me.pnlTicks.Controls.Add(Me.lblTick16)
        Me.pnlTicks.Controls.Add(Me.lblTick1545)
        Me.pnlTicks.Controls.Add(Me.lblTick1530)
        Me.pnlTicks.Controls.Add(Me.lblTick1515)
        Me.pnlTicks.Controls.Add(Me.lblHour15)
        Me.pnlTicks.Controls.Add(Me.lblTick15)
        Me.pnlTicks.Controls.Add(Me.lblTick1445)
        Me.pnlTicks.Controls.Add(Me.lblTick1430)
        Me.pnlTicks.Controls.Add(Me.lblTick1415)
        Me.pnlTicks.Controls.Add(Me.lblHour14)
        Me.pnlTicks.Controls.Add(Me.lblTick14)
        Me.pnlTicks.Controls.Add(Me.lblTick1345)
        Me.pnlTicks.Controls.Add(Me.lblTick1330)
        Me.pnlTicks.Controls.Add(Me.lblTick1315)
        Me.pnlTicks.Controls.Add(Me.lblHour13)
        Me.pnlTicks.Controls.Add(Me.lblTick13)
        Me.pnlTicks.Controls.Add(Me.lblTick1245)
        Me.pnlTicks.Controls.Add(Me.lblTick1230)
        Me.pnlTicks.Controls.Add(Me.lblTick1215)
        Me.pnlTicks.Controls.Add(Me.lblHour12)
        Me.pnlTicks.Controls.Add(Me.lblTick12)
        Me.pnlTicks.Controls.Add(Me.lblTick1145)
        Me.pnlTicks.Controls.Add(Me.lblTick1130)
        Me.pnlTicks.Controls.Add(Me.lblTick1115)
        Me.pnlTicks.Controls.Add(Me.lblHour11)
        Me.pnlTicks.Controls.Add(Me.lblTick11)
        Me.pnlTicks.Controls.Add(Me.lblTick1045)
        Me.pnlTicks.Controls.Add(Me.lblTick1030)
        Me.pnlTicks.Controls.Add(Me.lblTick1015)
        Me.pnlTicks.Controls.Add(Me.lblHour10)
        Me.pnlTicks.Controls.Add(Me.lblTick10)
        Me.pnlTicks.Controls.Add(Me.lblTick945)
        Me.pnlTicks.Controls.Add(Me.lblTick930)
        Me.pnlTicks.Controls.Add(Me.lblTick915)
        Me.pnlTicks.Controls.Add(Me.lblHour9)
        Me.pnlTicks.Controls.Add(Me.lblTick9)
        Me.pnlTicks.Controls.Add(Me.lblTick845)
        Me.pnlTicks.Controls.Add(Me.lblTick830)
        Me.pnlTicks.Controls.Add(Me.lblTick815)
        Me.pnlTicks.Controls.Add(Me.lblHour8)
        Me.pnlTicks.Controls.Add(Me.lblTick8)
        Me.pnlTicks.Controls.Add(Me.lblTick745)
        Me.pnlTicks.Controls.Add(Me.lblTick730)
        Me.pnlTicks.Controls.Add(Me.lblTick715)
        Me.pnlTicks.Controls.Add(Me.lblHour7)
        Me.pnlTicks.Controls.Add(Me.lblTick7)
        Me.pnlTicks.Controls.Add(Me.lblTick645)
        Me.pnlTicks.Controls.Add(Me.lblTick630)
        Me.pnlTicks.Controls.Add(Me.lblTick615)
        Me.pnlTicks.Controls.Add(Me.lblHour6)
        Me.pnlTicks.Controls.Add(Me.lblTick6)
        Me.pnlTicks.Controls.Add(Me.lblTick545)
        Me.pnlTicks.Controls.Add(Me.lblTick530)
        Me.pnlTicks.Controls.Add(Me.lblTick515)
        Me.pnlTicks.Controls.Add(Me.lblHour5)
        Me.pnlTicks.Controls.Add(Me.lblTick5)
        Me.pnlTicks.Controls.Add(Me.lblTick445)
        Me.pnlTicks.Controls.Add(Me.lblTick430)
        Me.pnlTicks.Controls.Add(Me.lblTick415)
        Me.pnlTicks.Controls.Add(Me.lblHour4)
        Me.pnlTicks.Controls.Add(Me.lblTick4)
        Me.pnlTicks.Controls.Add(Me.lblTick345)
        Me.pnlTicks.Controls.Add(Me.lblTick330)
        Me.pnlTicks.Controls.Add(Me.lblTick315)
        Me.pnlTicks.Controls.Add(Me.lblHour3)
        Me.pnlTicks.Controls.Add(Me.lblTick3)
        Me.pnlTicks.Controls.Add(Me.lblTick245)
        Me.pnlTicks.Controls.Add(Me.lblTick230)
        Me.pnlTicks.Controls.Add(Me.lblTick215)
        Me.pnlTicks.Controls.Add(Me.lblHour2)
        Me.pnlTicks.Controls.Add(Me.lblTick2)
        Me.pnlTicks.Controls.Add(Me.lblTick145)
        Me.pnlTicks.Controls.Add(Me.lblTick130)
        Me.pnlTicks.Controls.Add(Me.lblTick115)
        Me.pnlTicks.Controls.Add(Me.lblHour1)
        Me.pnlTicks.Controls.Add(Me.lblTick1)
        Me.pnlTicks.Controls.Add(Me.lblTick045)
        Me.pnlTicks.Controls.Add(Me.lblTick030)
        Me.pnlTicks.Controls.Add(Me.lblTick015)
        Me.pnlTicks.Controls.Add(Me.lblHour0)
        Me.pnlTicks.Controls.Add(Me.lblTick0)
        Me.pnlTicks.Location = New System.Drawing.Point(0, 0)
        Me.pnlTicks.Name = "pnlTicks"
        Me.pnlTicks.Size = New System.Drawing.Size(90, 1196)
        Me.pnlTicks.TabIndex = 1
        Me.lblHour24.AutoEllipsis = True
        Me.lblHour24.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour24.HighlightBorder = False
        Me.lblHour24.Location = New System.Drawing.Point(1, 1150)
        Me.lblHour24.Name = "lblHour24"
        Me.lblHour24.Size = New System.Drawing.Size(44, 28)
        Me.lblHour24.TabIndex = 171
        Me.lblHour24.Text = "12a"
        Me.lblHour24.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick24.AutoEllipsis = True
        Me.lblTick24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick24.HighlightBorder = False
        Me.lblTick24.Location = New System.Drawing.Point(45, 1163)
        Me.lblTick24.Name = "lblTick24"
        Me.lblTick24.Size = New System.Drawing.Size(27, 2)
        Me.lblTick24.TabIndex = 170
        Me.lblTick24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2345.AutoEllipsis = True
        Me.lblTick2345.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2345.HighlightBorder = False
        Me.lblTick2345.Location = New System.Drawing.Point(52, 1151)
        Me.lblTick2345.Name = "lblTick2345"
        Me.lblTick2345.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2345.TabIndex = 169
        Me.lblTick2345.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2330.AutoEllipsis = True
        Me.lblTick2330.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2330.HighlightBorder = False
        Me.lblTick2330.Location = New System.Drawing.Point(52, 1139)
        Me.lblTick2330.Name = "lblTick2330"
        Me.lblTick2330.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2330.TabIndex = 168
        Me.lblTick2330.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2315.AutoEllipsis = True
        Me.lblTick2315.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2315.HighlightBorder = False
        Me.lblTick2315.Location = New System.Drawing.Point(52, 1127)
        Me.lblTick2315.Name = "lblTick2315"
        Me.lblTick2315.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2315.TabIndex = 167
        Me.lblTick2315.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour23.AutoEllipsis = True
        Me.lblHour23.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour23.HighlightBorder = False
        Me.lblHour23.Location = New System.Drawing.Point(1, 1102)
        Me.lblHour23.Name = "lblHour23"
        Me.lblHour23.Size = New System.Drawing.Size(44, 28)
        Me.lblHour23.TabIndex = 166
        Me.lblHour23.Text = "11"
        Me.lblHour23.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick23.AutoEllipsis = True
        Me.lblTick23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick23.HighlightBorder = False
        Me.lblTick23.Location = New System.Drawing.Point(45, 1115)
        Me.lblTick23.Name = "lblTick23"
        Me.lblTick23.Size = New System.Drawing.Size(27, 2)
        Me.lblTick23.TabIndex = 165
        Me.lblTick23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2245.AutoEllipsis = True
        Me.lblTick2245.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2245.HighlightBorder = False
        Me.lblTick2245.Location = New System.Drawing.Point(52, 1103)
        Me.lblTick2245.Name = "lblTick2245"
        Me.lblTick2245.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2245.TabIndex = 164
        Me.lblTick2245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2230.AutoEllipsis = True
        Me.lblTick2230.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2230.HighlightBorder = False
        Me.lblTick2230.Location = New System.Drawing.Point(52, 1091)
        Me.lblTick2230.Name = "lblTick2230"
        Me.lblTick2230.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2230.TabIndex = 163
        Me.lblTick2230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2215.AutoEllipsis = True
        Me.lblTick2215.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2215.HighlightBorder = False
        Me.lblTick2215.Location = New System.Drawing.Point(52, 1079)
        Me.lblTick2215.Name = "lblTick2215"
        Me.lblTick2215.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2215.TabIndex = 162
        Me.lblTick2215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour22.AutoEllipsis = True
        Me.lblHour22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour22.HighlightBorder = False
        Me.lblHour22.Location = New System.Drawing.Point(1, 1054)
        Me.lblHour22.Name = "lblHour22"
        Me.lblHour22.Size = New System.Drawing.Size(44, 28)
        Me.lblHour22.TabIndex = 161
        Me.lblHour22.Text = "10"
        Me.lblHour22.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick22.AutoEllipsis = True
        Me.lblTick22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick22.HighlightBorder = False
        Me.lblTick22.Location = New System.Drawing.Point(45, 1067)
        Me.lblTick22.Name = "lblTick22"
        Me.lblTick22.Size = New System.Drawing.Size(27, 2)
        Me.lblTick22.TabIndex = 160
        Me.lblTick22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2145.AutoEllipsis = True
        Me.lblTick2145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2145.HighlightBorder = False
        Me.lblTick2145.Location = New System.Drawing.Point(52, 1055)
        Me.lblTick2145.Name = "lblTick2145"
        Me.lblTick2145.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2145.TabIndex = 159
        Me.lblTick2145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2130.AutoEllipsis = True
        Me.lblTick2130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2130.HighlightBorder = False
        Me.lblTick2130.Location = New System.Drawing.Point(52, 1043)
        Me.lblTick2130.Name = "lblTick2130"
        Me.lblTick2130.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2130.TabIndex = 158
        Me.lblTick2130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2115.AutoEllipsis = True
        Me.lblTick2115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2115.HighlightBorder = False
        Me.lblTick2115.Location = New System.Drawing.Point(52, 1031)
        Me.lblTick2115.Name = "lblTick2115"
        Me.lblTick2115.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2115.TabIndex = 157
        Me.lblTick2115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour21.AutoEllipsis = True
        Me.lblHour21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour21.HighlightBorder = False
        Me.lblHour21.Location = New System.Drawing.Point(1, 1006)
        Me.lblHour21.Name = "lblHour21"
        Me.lblHour21.Size = New System.Drawing.Size(44, 28)
        Me.lblHour21.TabIndex = 156
        Me.lblHour21.Text = "9"
        Me.lblHour21.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick21.AutoEllipsis = True
        Me.lblTick21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick21.HighlightBorder = False
        Me.lblTick21.Location = New System.Drawing.Point(45, 1019)
        Me.lblTick21.Name = "lblTick21"
        Me.lblTick21.Size = New System.Drawing.Size(27, 2)
        Me.lblTick21.TabIndex = 155
        Me.lblTick21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2045.AutoEllipsis = True
        Me.lblTick2045.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2045.HighlightBorder = False
        Me.lblTick2045.Location = New System.Drawing.Point(52, 1007)
        Me.lblTick2045.Name = "lblTick2045"
        Me.lblTick2045.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2045.TabIndex = 154
        Me.lblTick2045.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2030.AutoEllipsis = True
        Me.lblTick2030.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2030.HighlightBorder = False
        Me.lblTick2030.Location = New System.Drawing.Point(52, 995)
        Me.lblTick2030.Name = "lblTick2030"
        Me.lblTick2030.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2030.TabIndex = 153
        Me.lblTick2030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick2015.AutoEllipsis = True
        Me.lblTick2015.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2015.HighlightBorder = False
        Me.lblTick2015.Location = New System.Drawing.Point(52, 983)
        Me.lblTick2015.Name = "lblTick2015"
        Me.lblTick2015.Size = New System.Drawing.Size(20, 2)
        Me.lblTick2015.TabIndex = 152
        Me.lblTick2015.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour20.AutoEllipsis = True
        Me.lblHour20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour20.HighlightBorder = False
        Me.lblHour20.Location = New System.Drawing.Point(1, 958)
        Me.lblHour20.Name = "lblHour20"
        Me.lblHour20.Size = New System.Drawing.Size(44, 28)
        Me.lblHour20.TabIndex = 151
        Me.lblHour20.Text = "8"
        Me.lblHour20.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick20.AutoEllipsis = True
        Me.lblTick20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick20.HighlightBorder = False
        Me.lblTick20.Location = New System.Drawing.Point(45, 971)
        Me.lblTick20.Name = "lblTick20"
        Me.lblTick20.Size = New System.Drawing.Size(27, 2)
        Me.lblTick20.TabIndex = 150
        Me.lblTick20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1945.AutoEllipsis = True
        Me.lblTick1945.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1945.HighlightBorder = False
        Me.lblTick1945.Location = New System.Drawing.Point(52, 959)
        Me.lblTick1945.Name = "lblTick1945"
        Me.lblTick1945.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1945.TabIndex = 149
        Me.lblTick1945.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1930.AutoEllipsis = True
        Me.lblTick1930.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1930.HighlightBorder = False
        Me.lblTick1930.Location = New System.Drawing.Point(52, 947)
        Me.lblTick1930.Name = "lblTick1930"
        Me.lblTick1930.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1930.TabIndex = 148
        Me.lblTick1930.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1915.AutoEllipsis = True
        Me.lblTick1915.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1915.HighlightBorder = False
        Me.lblTick1915.Location = New System.Drawing.Point(52, 935)
        Me.lblTick1915.Name = "lblTick1915"
        Me.lblTick1915.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1915.TabIndex = 147
        Me.lblTick1915.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour19.AutoEllipsis = True
        Me.lblHour19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour19.HighlightBorder = False
        Me.lblHour19.Location = New System.Drawing.Point(1, 910)
        Me.lblHour19.Name = "lblHour19"
        Me.lblHour19.Size = New System.Drawing.Size(44, 28)
        Me.lblHour19.TabIndex = 146
        Me.lblHour19.Text = "7"
        Me.lblHour19.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick19.AutoEllipsis = True
        Me.lblTick19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick19.HighlightBorder = False
        Me.lblTick19.Location = New System.Drawing.Point(45, 923)
        Me.lblTick19.Name = "lblTick19"
        Me.lblTick19.Size = New System.Drawing.Size(27, 2)
        Me.lblTick19.TabIndex = 145
        Me.lblTick19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1845.AutoEllipsis = True
        Me.lblTick1845.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1845.HighlightBorder = False
        Me.lblTick1845.Location = New System.Drawing.Point(52, 911)
        Me.lblTick1845.Name = "lblTick1845"
        Me.lblTick1845.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1845.TabIndex = 144
        Me.lblTick1845.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1830.AutoEllipsis = True
        Me.lblTick1830.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1830.HighlightBorder = False
        Me.lblTick1830.Location = New System.Drawing.Point(52, 899)
        Me.lblTick1830.Name = "lblTick1830"
        Me.lblTick1830.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1830.TabIndex = 143
        Me.lblTick1830.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1815.AutoEllipsis = True
        Me.lblTick1815.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1815.HighlightBorder = False
        Me.lblTick1815.Location = New System.Drawing.Point(52, 887)
        Me.lblTick1815.Name = "lblTick1815"
        Me.lblTick1815.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1815.TabIndex = 142
        Me.lblTick1815.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour18.AutoEllipsis = True
        Me.lblHour18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour18.HighlightBorder = False
        Me.lblHour18.Location = New System.Drawing.Point(1, 862)
        Me.lblHour18.Name = "lblHour18"
        Me.lblHour18.Size = New System.Drawing.Size(44, 28)
        Me.lblHour18.TabIndex = 141
        Me.lblHour18.Text = "6"
        Me.lblHour18.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick18.AutoEllipsis = True
        Me.lblTick18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick18.HighlightBorder = False
        Me.lblTick18.Location = New System.Drawing.Point(45, 875)
        Me.lblTick18.Name = "lblTick18"
        Me.lblTick18.Size = New System.Drawing.Size(27, 2)
        Me.lblTick18.TabIndex = 140
        Me.lblTick18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1745.AutoEllipsis = True
        Me.lblTick1745.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1745.HighlightBorder = False
        Me.lblTick1745.Location = New System.Drawing.Point(52, 863)
        Me.lblTick1745.Name = "lblTick1745"
        Me.lblTick1745.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1745.TabIndex = 139
        Me.lblTick1745.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1730.AutoEllipsis = True
        Me.lblTick1730.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1730.HighlightBorder = False
        Me.lblTick1730.Location = New System.Drawing.Point(52, 851)
        Me.lblTick1730.Name = "lblTick1730"
        Me.lblTick1730.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1730.TabIndex = 138
        Me.lblTick1730.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1715.AutoEllipsis = True
        Me.lblTick1715.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1715.HighlightBorder = False
        Me.lblTick1715.Location = New System.Drawing.Point(52, 839)
        Me.lblTick1715.Name = "lblTick1715"
        Me.lblTick1715.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1715.TabIndex = 137
        Me.lblTick1715.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour17.AutoEllipsis = True
        Me.lblHour17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour17.HighlightBorder = False
        Me.lblHour17.Location = New System.Drawing.Point(1, 814)
        Me.lblHour17.Name = "lblHour17"
        Me.lblHour17.Size = New System.Drawing.Size(44, 28)
        Me.lblHour17.TabIndex = 136
        Me.lblHour17.Text = "5"
        Me.lblHour17.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick17.AutoEllipsis = True
        Me.lblTick17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick17.HighlightBorder = False
        Me.lblTick17.Location = New System.Drawing.Point(45, 827)
        Me.lblTick17.Name = "lblTick17"
        Me.lblTick17.Size = New System.Drawing.Size(27, 2)
        Me.lblTick17.TabIndex = 135
        Me.lblTick17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1645.AutoEllipsis = True
        Me.lblTick1645.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1645.HighlightBorder = False
        Me.lblTick1645.Location = New System.Drawing.Point(52, 815)
        Me.lblTick1645.Name = "lblTick1645"
        Me.lblTick1645.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1645.TabIndex = 134
        Me.lblTick1645.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1630.AutoEllipsis = True
        Me.lblTick1630.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1630.HighlightBorder = False
        Me.lblTick1630.Location = New System.Drawing.Point(52, 803)
        Me.lblTick1630.Name = "lblTick1630"
        Me.lblTick1630.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1630.TabIndex = 133
        Me.lblTick1630.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1615.AutoEllipsis = True
        Me.lblTick1615.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1615.HighlightBorder = False
        Me.lblTick1615.Location = New System.Drawing.Point(52, 791)
        Me.lblTick1615.Name = "lblTick1615"
        Me.lblTick1615.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1615.TabIndex = 132
        Me.lblTick1615.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour16.AutoEllipsis = True
        Me.lblHour16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour16.HighlightBorder = False
        Me.lblHour16.Location = New System.Drawing.Point(1, 766)
        Me.lblHour16.Name = "lblHour16"
        Me.lblHour16.Size = New System.Drawing.Size(44, 28)
        Me.lblHour16.TabIndex = 131
        Me.lblHour16.Text = "4"
        Me.lblHour16.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick16.AutoEllipsis = True
        Me.lblTick16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick16.HighlightBorder = False
        Me.lblTick16.Location = New System.Drawing.Point(45, 779)
        Me.lblTick16.Name = "lblTick16"
        Me.lblTick16.Size = New System.Drawing.Size(27, 2)
        Me.lblTick16.TabIndex = 130
        Me.lblTick16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1545.AutoEllipsis = True
        Me.lblTick1545.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1545.HighlightBorder = False
        Me.lblTick1545.Location = New System.Drawing.Point(52, 767)
        Me.lblTick1545.Name = "lblTick1545"
        Me.lblTick1545.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1545.TabIndex = 129
        Me.lblTick1545.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1530.AutoEllipsis = True
        Me.lblTick1530.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1530.HighlightBorder = False
        Me.lblTick1530.Location = New System.Drawing.Point(52, 755)
        Me.lblTick1530.Name = "lblTick1530"
        Me.lblTick1530.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1530.TabIndex = 128
        Me.lblTick1530.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1515.AutoEllipsis = True
        Me.lblTick1515.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1515.HighlightBorder = False
        Me.lblTick1515.Location = New System.Drawing.Point(52, 743)
        Me.lblTick1515.Name = "lblTick1515"
        Me.lblTick1515.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1515.TabIndex = 127
        Me.lblTick1515.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour15.AutoEllipsis = True
        Me.lblHour15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour15.HighlightBorder = False
        Me.lblHour15.Location = New System.Drawing.Point(1, 718)
        Me.lblHour15.Name = "lblHour15"
        Me.lblHour15.Size = New System.Drawing.Size(44, 28)
        Me.lblHour15.TabIndex = 126
        Me.lblHour15.Text = "3"
        Me.lblHour15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick15.AutoEllipsis = True
        Me.lblTick15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick15.HighlightBorder = False
        Me.lblTick15.Location = New System.Drawing.Point(45, 731)
        Me.lblTick15.Name = "lblTick15"
        Me.lblTick15.Size = New System.Drawing.Size(27, 2)
        Me.lblTick15.TabIndex = 125
        Me.lblTick15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1445.AutoEllipsis = True
        Me.lblTick1445.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1445.HighlightBorder = False
        Me.lblTick1445.Location = New System.Drawing.Point(52, 719)
        Me.lblTick1445.Name = "lblTick1445"
        Me.lblTick1445.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1445.TabIndex = 124
        Me.lblTick1445.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1430.AutoEllipsis = True
        Me.lblTick1430.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1430.HighlightBorder = False
        Me.lblTick1430.Location = New System.Drawing.Point(52, 707)
        Me.lblTick1430.Name = "lblTick1430"
        Me.lblTick1430.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1430.TabIndex = 123
        Me.lblTick1430.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1415.AutoEllipsis = True
        Me.lblTick1415.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1415.HighlightBorder = False
        Me.lblTick1415.Location = New System.Drawing.Point(52, 695)
        Me.lblTick1415.Name = "lblTick1415"
        Me.lblTick1415.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1415.TabIndex = 122
        Me.lblTick1415.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour14.AutoEllipsis = True
        Me.lblHour14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour14.HighlightBorder = False
        Me.lblHour14.Location = New System.Drawing.Point(1, 670)
        Me.lblHour14.Name = "lblHour14"
        Me.lblHour14.Size = New System.Drawing.Size(44, 28)
        Me.lblHour14.TabIndex = 121
        Me.lblHour14.Text = "2"
        Me.lblHour14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick14.AutoEllipsis = True
        Me.lblTick14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick14.HighlightBorder = False
        Me.lblTick14.Location = New System.Drawing.Point(45, 683)
        Me.lblTick14.Name = "lblTick14"
        Me.lblTick14.Size = New System.Drawing.Size(27, 2)
        Me.lblTick14.TabIndex = 120
        Me.lblTick14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1345.AutoEllipsis = True
        Me.lblTick1345.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1345.HighlightBorder = False
        Me.lblTick1345.Location = New System.Drawing.Point(52, 671)
        Me.lblTick1345.Name = "lblTick1345"
        Me.lblTick1345.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1345.TabIndex = 119
        Me.lblTick1345.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1330.AutoEllipsis = True
        Me.lblTick1330.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1330.HighlightBorder = False
        Me.lblTick1330.Location = New System.Drawing.Point(52, 659)
        Me.lblTick1330.Name = "lblTick1330"
        Me.lblTick1330.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1330.TabIndex = 118
        Me.lblTick1330.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1315.AutoEllipsis = True
        Me.lblTick1315.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1315.HighlightBorder = False
        Me.lblTick1315.Location = New System.Drawing.Point(52, 647)
        Me.lblTick1315.Name = "lblTick1315"
        Me.lblTick1315.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1315.TabIndex = 117
        Me.lblTick1315.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHour13.AutoEllipsis = True
        Me.lblHour13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour13.HighlightBorder = False
        Me.lblHour13.Location = New System.Drawing.Point(1, 622)
        Me.lblHour13.Name = "lblHour13"
        Me.lblHour13.Size = New System.Drawing.Size(44, 28)
        Me.lblHour13.TabIndex = 116
        Me.lblHour13.Text = "1"
        Me.lblHour13.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTick13.AutoEllipsis = True
        Me.lblTick13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick13.HighlightBorder = False
        Me.lblTick13.Location = New System.Drawing.Point(45, 635)
        Me.lblTick13.Name = "lblTick13"
        Me.lblTick13.Size = New System.Drawing.Size(27, 2)
        Me.lblTick13.TabIndex = 115
        Me.lblTick13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1245.AutoEllipsis = True
        Me.lblTick1245.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1245.HighlightBorder = False
        Me.lblTick1245.Location = New System.Drawing.Point(52, 623)
        Me.lblTick1245.Name = "lblTick1245"
        Me.lblTick1245.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1245.TabIndex = 114
        Me.lblTick1245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1230.AutoEllipsis = True
        Me.lblTick1230.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1230.HighlightBorder = False
        Me.lblTick1230.Location = New System.Drawing.Point(52, 611)
        Me.lblTick1230.Name = "lblTick1230"
        Me.lblTick1230.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1230.TabIndex = 113
        Me.lblTick1230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTick1215.AutoEllipsis = True
        Me.lblTick1215.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1215.HighlightBorder = False
    End Sub
End Class
