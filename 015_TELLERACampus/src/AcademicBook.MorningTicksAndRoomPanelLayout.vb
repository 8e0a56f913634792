Partial Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.lblTick1215.Location = New System.Drawing.Point(52, 599)
        Me.lblTick1215.Name = "lblTick1215"
        Me.lblTick1215.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1215.TabIndex = 112
        Me.lblTick1215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour12
        '
        Me.lblHour12.AutoEllipsis = True
        Me.lblHour12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour12.HighlightBorder = False
        Me.lblHour12.Location = New System.Drawing.Point(2, 574)
        Me.lblHour12.Name = "lblHour12"
        Me.lblHour12.Size = New System.Drawing.Size(44, 28)
        Me.lblHour12.TabIndex = 111
        Me.lblHour12.Text = "12p"
        Me.lblHour12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick12
        '
        Me.lblTick12.AutoEllipsis = True
        Me.lblTick12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick12.HighlightBorder = False
        Me.lblTick12.Location = New System.Drawing.Point(46, 587)
        Me.lblTick12.Name = "lblTick12"
        Me.lblTick12.Size = New System.Drawing.Size(27, 2)
        Me.lblTick12.TabIndex = 110
        Me.lblTick12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick1145
        '
        Me.lblTick1145.AutoEllipsis = True
        Me.lblTick1145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1145.HighlightBorder = False
        Me.lblTick1145.Location = New System.Drawing.Point(53, 575)
        Me.lblTick1145.Name = "lblTick1145"
        Me.lblTick1145.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1145.TabIndex = 109
        Me.lblTick1145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick1130
        '
        Me.lblTick1130.AutoEllipsis = True
        Me.lblTick1130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1130.HighlightBorder = False
        Me.lblTick1130.Location = New System.Drawing.Point(53, 563)
        Me.lblTick1130.Name = "lblTick1130"
        Me.lblTick1130.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1130.TabIndex = 108
        Me.lblTick1130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick1115
        '
        Me.lblTick1115.AutoEllipsis = True
        Me.lblTick1115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1115.HighlightBorder = False
        Me.lblTick1115.Location = New System.Drawing.Point(53, 551)
        Me.lblTick1115.Name = "lblTick1115"
        Me.lblTick1115.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1115.TabIndex = 107
        Me.lblTick1115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour11
        '
        Me.lblHour11.AutoEllipsis = True
        Me.lblHour11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour11.HighlightBorder = False
        Me.lblHour11.Location = New System.Drawing.Point(2, 526)
        Me.lblHour11.Name = "lblHour11"
        Me.lblHour11.Size = New System.Drawing.Size(44, 28)
        Me.lblHour11.TabIndex = 106
        Me.lblHour11.Text = "11"
        Me.lblHour11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick11
        '
        Me.lblTick11.AutoEllipsis = True
        Me.lblTick11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick11.HighlightBorder = False
        Me.lblTick11.Location = New System.Drawing.Point(46, 539)
        Me.lblTick11.Name = "lblTick11"
        Me.lblTick11.Size = New System.Drawing.Size(27, 2)
        Me.lblTick11.TabIndex = 105
        Me.lblTick11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick1045
        '
        Me.lblTick1045.AutoEllipsis = True
        Me.lblTick1045.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1045.HighlightBorder = False
        Me.lblTick1045.Location = New System.Drawing.Point(53, 527)
        Me.lblTick1045.Name = "lblTick1045"
        Me.lblTick1045.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1045.TabIndex = 104
        Me.lblTick1045.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick1030
        '
        Me.lblTick1030.AutoEllipsis = True
        Me.lblTick1030.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1030.HighlightBorder = False
        Me.lblTick1030.Location = New System.Drawing.Point(53, 515)
        Me.lblTick1030.Name = "lblTick1030"
        Me.lblTick1030.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1030.TabIndex = 103
        Me.lblTick1030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick1015
        '
        Me.lblTick1015.AutoEllipsis = True
        Me.lblTick1015.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1015.HighlightBorder = False
        Me.lblTick1015.Location = New System.Drawing.Point(53, 503)
        Me.lblTick1015.Name = "lblTick1015"
        Me.lblTick1015.Size = New System.Drawing.Size(20, 2)
        Me.lblTick1015.TabIndex = 102
        Me.lblTick1015.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour10
        '
        Me.lblHour10.AutoEllipsis = True
        Me.lblHour10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour10.HighlightBorder = False
        Me.lblHour10.Location = New System.Drawing.Point(2, 478)
        Me.lblHour10.Name = "lblHour10"
        Me.lblHour10.Size = New System.Drawing.Size(44, 28)
        Me.lblHour10.TabIndex = 101
        Me.lblHour10.Text = "10"
        Me.lblHour10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick10
        '
        Me.lblTick10.AutoEllipsis = True
        Me.lblTick10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick10.HighlightBorder = False
        Me.lblTick10.Location = New System.Drawing.Point(46, 491)
        Me.lblTick10.Name = "lblTick10"
        Me.lblTick10.Size = New System.Drawing.Size(27, 2)
        Me.lblTick10.TabIndex = 100
        Me.lblTick10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick945
        '
        Me.lblTick945.AutoEllipsis = True
        Me.lblTick945.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick945.HighlightBorder = False
        Me.lblTick945.Location = New System.Drawing.Point(53, 479)
        Me.lblTick945.Name = "lblTick945"
        Me.lblTick945.Size = New System.Drawing.Size(20, 2)
        Me.lblTick945.TabIndex = 99
        Me.lblTick945.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick930
        '
        Me.lblTick930.AutoEllipsis = True
        Me.lblTick930.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick930.HighlightBorder = False
        Me.lblTick930.Location = New System.Drawing.Point(53, 467)
        Me.lblTick930.Name = "lblTick930"
        Me.lblTick930.Size = New System.Drawing.Size(20, 2)
        Me.lblTick930.TabIndex = 98
        Me.lblTick930.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick915
        '
        Me.lblTick915.AutoEllipsis = True
        Me.lblTick915.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick915.HighlightBorder = False
        Me.lblTick915.Location = New System.Drawing.Point(53, 455)
        Me.lblTick915.Name = "lblTick915"
        Me.lblTick915.Size = New System.Drawing.Size(20, 2)
        Me.lblTick915.TabIndex = 97
        Me.lblTick915.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour9
        '
        Me.lblHour9.AutoEllipsis = True
        Me.lblHour9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour9.HighlightBorder = False
        Me.lblHour9.Location = New System.Drawing.Point(2, 430)
        Me.lblHour9.Name = "lblHour9"
        Me.lblHour9.Size = New System.Drawing.Size(44, 28)
        Me.lblHour9.TabIndex = 96
        Me.lblHour9.Text = "9"
        Me.lblHour9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick9
        '
        Me.lblTick9.AutoEllipsis = True
        Me.lblTick9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick9.HighlightBorder = False
        Me.lblTick9.Location = New System.Drawing.Point(46, 443)
        Me.lblTick9.Name = "lblTick9"
        Me.lblTick9.Size = New System.Drawing.Size(27, 2)
        Me.lblTick9.TabIndex = 95
        Me.lblTick9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick845
        '
        Me.lblTick845.AutoEllipsis = True
        Me.lblTick845.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick845.HighlightBorder = False
        Me.lblTick845.Location = New System.Drawing.Point(53, 431)
        Me.lblTick845.Name = "lblTick845"
        Me.lblTick845.Size = New System.Drawing.Size(20, 2)
        Me.lblTick845.TabIndex = 94
        Me.lblTick845.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick830
        '
        Me.lblTick830.AutoEllipsis = True
        Me.lblTick830.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick830.HighlightBorder = False
        Me.lblTick830.Location = New System.Drawing.Point(53, 419)
        Me.lblTick830.Name = "lblTick830"
        Me.lblTick830.Size = New System.Drawing.Size(20, 2)
        Me.lblTick830.TabIndex = 93
        Me.lblTick830.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick815
        '
        Me.lblTick815.AutoEllipsis = True
        Me.lblTick815.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick815.HighlightBorder = False
        Me.lblTick815.Location = New System.Drawing.Point(53, 407)
        Me.lblTick815.Name = "lblTick815"
        Me.lblTick815.Size = New System.Drawing.Size(20, 2)
        Me.lblTick815.TabIndex = 92
        Me.lblTick815.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour8
        '
        Me.lblHour8.AutoEllipsis = True
        Me.lblHour8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour8.HighlightBorder = False
        Me.lblHour8.Location = New System.Drawing.Point(2, 382)
        Me.lblHour8.Name = "lblHour8"
        Me.lblHour8.Size = New System.Drawing.Size(44, 28)
        Me.lblHour8.TabIndex = 91
        Me.lblHour8.Text = "8"
        Me.lblHour8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick8
        '
        Me.lblTick8.AutoEllipsis = True
        Me.lblTick8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick8.HighlightBorder = False
        Me.lblTick8.Location = New System.Drawing.Point(46, 395)
        Me.lblTick8.Name = "lblTick8"
        Me.lblTick8.Size = New System.Drawing.Size(27, 2)
        Me.lblTick8.TabIndex = 90
        Me.lblTick8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick745
        '
        Me.lblTick745.AutoEllipsis = True
        Me.lblTick745.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick745.HighlightBorder = False
        Me.lblTick745.Location = New System.Drawing.Point(53, 383)
        Me.lblTick745.Name = "lblTick745"
        Me.lblTick745.Size = New System.Drawing.Size(20, 2)
        Me.lblTick745.TabIndex = 89
        Me.lblTick745.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick730
        '
        Me.lblTick730.AutoEllipsis = True
        Me.lblTick730.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick730.HighlightBorder = False
        Me.lblTick730.Location = New System.Drawing.Point(53, 371)
        Me.lblTick730.Name = "lblTick730"
        Me.lblTick730.Size = New System.Drawing.Size(20, 2)
        Me.lblTick730.TabIndex = 88
        Me.lblTick730.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick715
        '
        Me.lblTick715.AutoEllipsis = True
        Me.lblTick715.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick715.HighlightBorder = False
        Me.lblTick715.Location = New System.Drawing.Point(53, 359)
        Me.lblTick715.Name = "lblTick715"
        Me.lblTick715.Size = New System.Drawing.Size(20, 2)
        Me.lblTick715.TabIndex = 87
        Me.lblTick715.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour7
        '
        Me.lblHour7.AutoEllipsis = True
        Me.lblHour7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour7.HighlightBorder = False
        Me.lblHour7.Location = New System.Drawing.Point(2, 334)
        Me.lblHour7.Name = "lblHour7"
        Me.lblHour7.Size = New System.Drawing.Size(44, 28)
        Me.lblHour7.TabIndex = 86
        Me.lblHour7.Text = "7"
        Me.lblHour7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick7
        '
        Me.lblTick7.AutoEllipsis = True
        Me.lblTick7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick7.HighlightBorder = False
        Me.lblTick7.Location = New System.Drawing.Point(46, 347)
        Me.lblTick7.Name = "lblTick7"
        Me.lblTick7.Size = New System.Drawing.Size(27, 2)
        Me.lblTick7.TabIndex = 85
        Me.lblTick7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick645
        '
        Me.lblTick645.AutoEllipsis = True
        Me.lblTick645.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick645.HighlightBorder = False
        Me.lblTick645.Location = New System.Drawing.Point(53, 335)
        Me.lblTick645.Name = "lblTick645"
        Me.lblTick645.Size = New System.Drawing.Size(20, 2)
        Me.lblTick645.TabIndex = 84
        Me.lblTick645.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick630
        '
        Me.lblTick630.AutoEllipsis = True
        Me.lblTick630.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick630.HighlightBorder = False
        Me.lblTick630.Location = New System.Drawing.Point(53, 323)
        Me.lblTick630.Name = "lblTick630"
        Me.lblTick630.Size = New System.Drawing.Size(20, 2)
        Me.lblTick630.TabIndex = 83
        Me.lblTick630.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick615
        '
        Me.lblTick615.AutoEllipsis = True
        Me.lblTick615.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick615.HighlightBorder = False
        Me.lblTick615.Location = New System.Drawing.Point(53, 311)
        Me.lblTick615.Name = "lblTick615"
        Me.lblTick615.Size = New System.Drawing.Size(20, 2)
        Me.lblTick615.TabIndex = 82
        Me.lblTick615.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour6
        '
        Me.lblHour6.AutoEllipsis = True
        Me.lblHour6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour6.HighlightBorder = False
        Me.lblHour6.Location = New System.Drawing.Point(2, 286)
        Me.lblHour6.Name = "lblHour6"
        Me.lblHour6.Size = New System.Drawing.Size(44, 28)
        Me.lblHour6.TabIndex = 81
        Me.lblHour6.Text = "6"
        Me.lblHour6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick6
        '
        Me.lblTick6.AutoEllipsis = True
        Me.lblTick6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick6.HighlightBorder = False
        Me.lblTick6.Location = New System.Drawing.Point(46, 299)
        Me.lblTick6.Name = "lblTick6"
        Me.lblTick6.Size = New System.Drawing.Size(27, 2)
        Me.lblTick6.TabIndex = 80
        Me.lblTick6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick545
        '
        Me.lblTick545.AutoEllipsis = True
        Me.lblTick545.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick545.HighlightBorder = False
        Me.lblTick545.Location = New System.Drawing.Point(53, 287)
        Me.lblTick545.Name = "lblTick545"
        Me.lblTick545.Size = New System.Drawing.Size(20, 2)
        Me.lblTick545.TabIndex = 79
        Me.lblTick545.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick530
        '
        Me.lblTick530.AutoEllipsis = True
        Me.lblTick530.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick530.HighlightBorder = False
        Me.lblTick530.Location = New System.Drawing.Point(53, 275)
        Me.lblTick530.Name = "lblTick530"
        Me.lblTick530.Size = New System.Drawing.Size(20, 2)
        Me.lblTick530.TabIndex = 78
        Me.lblTick530.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick515
        '
        Me.lblTick515.AutoEllipsis = True
        Me.lblTick515.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick515.HighlightBorder = False
        Me.lblTick515.Location = New System.Drawing.Point(53, 263)
        Me.lblTick515.Name = "lblTick515"
        Me.lblTick515.Size = New System.Drawing.Size(20, 2)
        Me.lblTick515.TabIndex = 77
        Me.lblTick515.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour5
        '
        Me.lblHour5.AutoEllipsis = True
        Me.lblHour5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour5.HighlightBorder = False
        Me.lblHour5.Location = New System.Drawing.Point(2, 238)
        Me.lblHour5.Name = "lblHour5"
        Me.lblHour5.Size = New System.Drawing.Size(44, 28)
        Me.lblHour5.TabIndex = 76
        Me.lblHour5.Text = "5"
        Me.lblHour5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick5
        '
        Me.lblTick5.AutoEllipsis = True
        Me.lblTick5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick5.HighlightBorder = False
        Me.lblTick5.Location = New System.Drawing.Point(46, 251)
        Me.lblTick5.Name = "lblTick5"
        Me.lblTick5.Size = New System.Drawing.Size(27, 2)
        Me.lblTick5.TabIndex = 75
        Me.lblTick5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick445
        '
        Me.lblTick445.AutoEllipsis = True
        Me.lblTick445.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick445.HighlightBorder = False
        Me.lblTick445.Location = New System.Drawing.Point(53, 239)
        Me.lblTick445.Name = "lblTick445"
        Me.lblTick445.Size = New System.Drawing.Size(20, 2)
        Me.lblTick445.TabIndex = 74
        Me.lblTick445.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick430
        '
        Me.lblTick430.AutoEllipsis = True
        Me.lblTick430.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick430.HighlightBorder = False
        Me.lblTick430.Location = New System.Drawing.Point(53, 227)
        Me.lblTick430.Name = "lblTick430"
        Me.lblTick430.Size = New System.Drawing.Size(20, 2)
        Me.lblTick430.TabIndex = 73
        Me.lblTick430.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick415
        '
        Me.lblTick415.AutoEllipsis = True
        Me.lblTick415.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick415.HighlightBorder = False
        Me.lblTick415.Location = New System.Drawing.Point(53, 215)
        Me.lblTick415.Name = "lblTick415"
        Me.lblTick415.Size = New System.Drawing.Size(20, 2)
        Me.lblTick415.TabIndex = 72
        Me.lblTick415.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour4
        '
        Me.lblHour4.AutoEllipsis = True
        Me.lblHour4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour4.HighlightBorder = False
        Me.lblHour4.Location = New System.Drawing.Point(2, 190)
        Me.lblHour4.Name = "lblHour4"
        Me.lblHour4.Size = New System.Drawing.Size(44, 28)
        Me.lblHour4.TabIndex = 71
        Me.lblHour4.Text = "4"
        Me.lblHour4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick4
        '
        Me.lblTick4.AutoEllipsis = True
        Me.lblTick4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick4.HighlightBorder = False
        Me.lblTick4.Location = New System.Drawing.Point(46, 203)
        Me.lblTick4.Name = "lblTick4"
        Me.lblTick4.Size = New System.Drawing.Size(27, 2)
        Me.lblTick4.TabIndex = 70
        Me.lblTick4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick345
        '
        Me.lblTick345.AutoEllipsis = True
        Me.lblTick345.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick345.HighlightBorder = False
        Me.lblTick345.Location = New System.Drawing.Point(53, 191)
        Me.lblTick345.Name = "lblTick345"
        Me.lblTick345.Size = New System.Drawing.Size(20, 2)
        Me.lblTick345.TabIndex = 69
        Me.lblTick345.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick330
        '
        Me.lblTick330.AutoEllipsis = True
        Me.lblTick330.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick330.HighlightBorder = False
        Me.lblTick330.Location = New System.Drawing.Point(53, 179)
        Me.lblTick330.Name = "lblTick330"
        Me.lblTick330.Size = New System.Drawing.Size(20, 2)
        Me.lblTick330.TabIndex = 68
        Me.lblTick330.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick315
        '
        Me.lblTick315.AutoEllipsis = True
        Me.lblTick315.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick315.HighlightBorder = False
        Me.lblTick315.Location = New System.Drawing.Point(53, 167)
        Me.lblTick315.Name = "lblTick315"
        Me.lblTick315.Size = New System.Drawing.Size(20, 2)
        Me.lblTick315.TabIndex = 67
        Me.lblTick315.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour3
        '
        Me.lblHour3.AutoEllipsis = True
        Me.lblHour3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour3.HighlightBorder = False
        Me.lblHour3.Location = New System.Drawing.Point(2, 142)
        Me.lblHour3.Name = "lblHour3"
        Me.lblHour3.Size = New System.Drawing.Size(44, 28)
        Me.lblHour3.TabIndex = 66
        Me.lblHour3.Text = "3"
        Me.lblHour3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick3
        '
        Me.lblTick3.AutoEllipsis = True
        Me.lblTick3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick3.HighlightBorder = False
        Me.lblTick3.Location = New System.Drawing.Point(46, 155)
        Me.lblTick3.Name = "lblTick3"
        Me.lblTick3.Size = New System.Drawing.Size(27, 2)
        Me.lblTick3.TabIndex = 65
        Me.lblTick3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick245
        '
        Me.lblTick245.AutoEllipsis = True
        Me.lblTick245.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick245.HighlightBorder = False
        Me.lblTick245.Location = New System.Drawing.Point(53, 143)
        Me.lblTick245.Name = "lblTick245"
        Me.lblTick245.Size = New System.Drawing.Size(20, 2)
        Me.lblTick245.TabIndex = 64
        Me.lblTick245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick230
        '
        Me.lblTick230.AutoEllipsis = True
        Me.lblTick230.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick230.HighlightBorder = False
        Me.lblTick230.Location = New System.Drawing.Point(53, 131)
        Me.lblTick230.Name = "lblTick230"
        Me.lblTick230.Size = New System.Drawing.Size(20, 2)
        Me.lblTick230.TabIndex = 63
        Me.lblTick230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick215
        '
        Me.lblTick215.AutoEllipsis = True
        Me.lblTick215.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick215.HighlightBorder = False
        Me.lblTick215.Location = New System.Drawing.Point(53, 119)
        Me.lblTick215.Name = "lblTick215"
        Me.lblTick215.Size = New System.Drawing.Size(20, 2)
        Me.lblTick215.TabIndex = 62
        Me.lblTick215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour2
        '
        Me.lblHour2.AutoEllipsis = True
        Me.lblHour2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour2.HighlightBorder = False
        Me.lblHour2.Location = New System.Drawing.Point(2, 94)
        Me.lblHour2.Name = "lblHour2"
        Me.lblHour2.Size = New System.Drawing.Size(44, 28)
        Me.lblHour2.TabIndex = 61
        Me.lblHour2.Text = "2"
        Me.lblHour2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick2
        '
        Me.lblTick2.AutoEllipsis = True
        Me.lblTick2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick2.HighlightBorder = False
        Me.lblTick2.Location = New System.Drawing.Point(46, 107)
        Me.lblTick2.Name = "lblTick2"
        Me.lblTick2.Size = New System.Drawing.Size(27, 2)
        Me.lblTick2.TabIndex = 60
        Me.lblTick2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick145
        '
        Me.lblTick145.AutoEllipsis = True
        Me.lblTick145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick145.HighlightBorder = False
        Me.lblTick145.Location = New System.Drawing.Point(53, 95)
        Me.lblTick145.Name = "lblTick145"
        Me.lblTick145.Size = New System.Drawing.Size(20, 2)
        Me.lblTick145.TabIndex = 59
        Me.lblTick145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick130
        '
        Me.lblTick130.AutoEllipsis = True
        Me.lblTick130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick130.HighlightBorder = False
        Me.lblTick130.Location = New System.Drawing.Point(53, 83)
        Me.lblTick130.Name = "lblTick130"
        Me.lblTick130.Size = New System.Drawing.Size(20, 2)
        Me.lblTick130.TabIndex = 58
        Me.lblTick130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick115
        '
        Me.lblTick115.AutoEllipsis = True
        Me.lblTick115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick115.HighlightBorder = False
        Me.lblTick115.Location = New System.Drawing.Point(53, 71)
        Me.lblTick115.Name = "lblTick115"
        Me.lblTick115.Size = New System.Drawing.Size(20, 2)
        Me.lblTick115.TabIndex = 57
        Me.lblTick115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour1
        '
        Me.lblHour1.AutoEllipsis = True
        Me.lblHour1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour1.HighlightBorder = False
        Me.lblHour1.Location = New System.Drawing.Point(2, 46)
        Me.lblHour1.Name = "lblHour1"
        Me.lblHour1.Size = New System.Drawing.Size(44, 28)
        Me.lblHour1.TabIndex = 56
        Me.lblHour1.Text = "1"
        Me.lblHour1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick1
        '
        Me.lblTick1.AutoEllipsis = True
        Me.lblTick1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick1.HighlightBorder = False
        Me.lblTick1.Location = New System.Drawing.Point(46, 59)
        Me.lblTick1.Name = "lblTick1"
        Me.lblTick1.Size = New System.Drawing.Size(27, 2)
        Me.lblTick1.TabIndex = 55
        Me.lblTick1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick045
        '
        Me.lblTick045.AutoEllipsis = True
        Me.lblTick045.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick045.HighlightBorder = False
        Me.lblTick045.Location = New System.Drawing.Point(53, 47)
        Me.lblTick045.Name = "lblTick045"
        Me.lblTick045.Size = New System.Drawing.Size(20, 2)
        Me.lblTick045.TabIndex = 54
        Me.lblTick045.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick030
        '
        Me.lblTick030.AutoEllipsis = True
        Me.lblTick030.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick030.HighlightBorder = False
        Me.lblTick030.Location = New System.Drawing.Point(53, 35)
        Me.lblTick030.Name = "lblTick030"
        Me.lblTick030.Size = New System.Drawing.Size(20, 2)
        Me.lblTick030.TabIndex = 53
        Me.lblTick030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTick015
        '
        Me.lblTick015.AutoEllipsis = True
        Me.lblTick015.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick015.HighlightBorder = False
        Me.lblTick015.Location = New System.Drawing.Point(53, 23)
        Me.lblTick015.Name = "lblTick015"
        Me.lblTick015.Size = New System.Drawing.Size(20, 2)
        Me.lblTick015.TabIndex = 51
        Me.lblTick015.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHour0
        '
        Me.lblHour0.AutoEllipsis = True
        Me.lblHour0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour0.HighlightBorder = False
        Me.lblHour0.Location = New System.Drawing.Point(2, -2)
        Me.lblHour0.Name = "lblHour0"
        Me.lblHour0.Size = New System.Drawing.Size(44, 28)
        Me.lblHour0.TabIndex = 50
        Me.lblHour0.Text = "12a"
        Me.lblHour0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTick0
        '
        Me.lblTick0.AutoEllipsis = True
        Me.lblTick0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTick0.HighlightBorder = False
        Me.lblTick0.Location = New System.Drawing.Point(46, 11)
        Me.lblTick0.Name = "lblTick0"
        Me.lblTick0.Size = New System.Drawing.Size(27, 2)
        Me.lblTick0.TabIndex = 49
        Me.lblTick0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTime
        '
        Me.lblTime.AutoEllipsis = True
        Me.lblTime.BackColor = System.Drawing.SystemColors.Info
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTime.HighlightBorder = False
        Me.lblTime.Location = New System.Drawing.Point(0, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Padding = New System.Windows.Forms.Padding(0, 0, 0, BookLeftRightMarginWidth)
        Me.lblTime.Size = New System.Drawing.Size(90, 50)
        Me.lblTime.TabIndex = 1
        Me.lblTime.Text = "Time"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'splBook
        '
        Me.splBook.BackColor = System.Drawing.SystemColors.ControlDark
        Me.splBook.Location = New System.Drawing.Point(136, 0)
        Me.splBook.Name = "splBook"
        Me.splBook.Size = New System.Drawing.Size(5, 1324)
        Me.splBook.TabIndex = 28
        Me.splBook.TabStop = False
        '
        'pnlRoom
        '
        Me.pnlRoom.Controls.Add(Me.Label7)
        Me.pnlRoom.Controls.Add(Me.Label20)
        Me.pnlRoom.Controls.Add(Me.Label8)
        Me.pnlRoom.Controls.Add(Me.lblRoomFooterLine)
        Me.pnlRoom.Controls.Add(Me.Label12)
        Me.pnlRoom.Controls.Add(Me.pnlRoomsBodyBase)
        Me.pnlRoom.Controls.Add(Me.pnlRoomsHeader)
        Me.pnlRoom.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlRoom.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(136, 1324)
        Me.pnlRoom.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(2, 1308)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, BookFifteenMinuteTicks)
        Me.Label7.TabIndex = 34
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(2, 1322)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 2)
        Me.Label20.TabIndex = 31
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(134, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 1324)
        Me.Label8.TabIndex = 30
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomFooterLine
        '
        Me.lblRoomFooterLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRoomFooterLine.AutoEllipsis = True
        Me.lblRoomFooterLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRoomFooterLine.HighlightBorder = False
        Me.lblRoomFooterLine.Location = New System.Drawing.Point(0, 1305)
        Me.lblRoomFooterLine.Name = "lblRoomFooterLine"
        Me.lblRoomFooterLine.Size = New System.Drawing.Size(136, 2)
        Me.lblRoomFooterLine.TabIndex = 32
        Me.lblRoomFooterLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(2, 1324)
        Me.Label12.TabIndex = 11
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomsBodyBase
        '
        Me.pnlRoomsBodyBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoomsBodyBase.AutoScroll = True
        Me.pnlRoomsBodyBase.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlRoomsBodyBase.Controls.Add(Me.pnlRoomsBody)
        Me.pnlRoomsBodyBase.Location = New System.Drawing.Point(0, 52)
        Me.pnlRoomsBodyBase.Name = "pnlRoomsBodyBase"
        Me.pnlRoomsBodyBase.Size = New System.Drawing.Size(136, 1253)
        Me.pnlRoomsBodyBase.TabIndex = 7
        '
        'pnlRoomsBody
        '
        Me.pnlRoomsBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoomsBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRoomsBody.Controls.Add(Me.Label14)
        Me.pnlRoomsBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoomsBody.Name = "pnlRoomsBody"
        Me.pnlRoomsBody.Size = New System.Drawing.Size(153, 350)
        Me.pnlRoomsBody.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(0, 348)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 2)
        Me.Label14.TabIndex = 36
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRoomsHeader
        '
        Me.pnlRoomsHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoomsHeader.Controls.Add(Me.lblCapacity)
        Me.pnlRoomsHeader.Controls.Add(Me.Label21)
        Me.pnlRoomsHeader.Controls.Add(Me.Label15)
        Me.pnlRoomsHeader.Controls.Add(Me.lblRooms)
        Me.pnlRoomsHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoomsHeader.Name = "pnlRoomsHeader"
        Me.pnlRoomsHeader.Size = New System.Drawing.Size(134, 52)
        Me.pnlRoomsHeader.TabIndex = 8
        '
        'lblCapacity
        '
        Me.lblCapacity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCapacity.AutoEllipsis = True
        Me.lblCapacity.BackColor = System.Drawing.SystemColors.Control
        Me.lblCapacity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCapacity.HighlightBorder = False
        Me.lblCapacity.Location = New System.Drawing.Point(72, 24)
        Me.lblCapacity.Name = "lblCapacity"
        Me.lblCapacity.Size = New System.Drawing.Size(48, 24)
        Me.lblCapacity.TabIndex = 98
        Me.lblCapacity.Text = "Capacity"
        Me.lblCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(2, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(132, 2)
        Me.Label21.TabIndex = 16
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 52)
        Me.Label15.TabIndex = BookFifteenMinuteTicks
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRooms
        '
        Me.lblRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRooms.AutoEllipsis = True
        Me.lblRooms.BackColor = System.Drawing.SystemColors.Control
        Me.lblRooms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRooms.HighlightBorder = False
        Me.lblRooms.Location = New System.Drawing.Point(0, 24)
        Me.lblRooms.Name = "lblRooms"
        Me.lblRooms.Size = New System.Drawing.Size(70, 24)
        Me.lblRooms.TabIndex = 9
        Me.lblRooms.Text = "Rooms"
        Me.lblRooms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrInitialLoad
        '
        Me.tmrInitialLoad.Interval = 1
        '
        'AcademicBook
        '
        Me.Controls.Add(Me.pnlBook)
        Me.Controls.Add(Me.pnlHeader)
        Me.Name = "AcademicBook"
        Me.Size = New System.Drawing.Size(1248, 1393)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlInstructorFilter.ResumeLayout(False)
        Me.pnlInstructorFilter.PerformLayout()
        Me.pnlType.ResumeLayout(False)
        Me.pnlRoomFilter.ResumeLayout(False)
        Me.pnlBook.ResumeLayout(False)
        Me.pnlBookings.ResumeLayout(False)
        Me.pnlBookingsBodyBase.ResumeLayout(False)
        Me.pnlBookingsBody.ResumeLayout(False)
        Me.pnlBookingsHeaderBase.ResumeLayout(False)
        Me.pnlBookingsHeader.ResumeLayout(False)
        Me.pnlTime.ResumeLayout(False)
        Me.pnlRoomHideAutoScroll.ResumeLayout(False)
        Me.pnlTimeBase.ResumeLayout(False)
        Me.pnlTicks.ResumeLayout(False)
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoomsBodyBase.ResumeLayout(False)
        Me.pnlRoomsBody.ResumeLayout(False)
        Me.pnlRoomsHeader.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
