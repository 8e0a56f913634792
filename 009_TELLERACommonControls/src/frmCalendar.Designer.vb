<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDayName1 As Label
    Friend WithEvents lblDayName2 As Label
    Friend WithEvents lblDayName3 As Label
    Friend WithEvents lblDayName4 As Label
    Friend WithEvents lblDayName5 As Label
    Friend WithEvents lblDayName6 As Label
    Friend WithEvents lblDayName7 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lbl23 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl22 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl21 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl20 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl19 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl18 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl17 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl16 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl15 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl14 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl13 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl12 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl11 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl10 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl09 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl08 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl07 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl06 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl05 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl04 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl03 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl02 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl01 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl35 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl34 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl33 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl32 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl31 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl30 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl29 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl28 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl27 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl26 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl25 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl24 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl42 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl41 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl40 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl39 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl38 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl37 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl36 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnToday As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents tipHoliday As System.Windows.Forms.ToolTip
    Friend WithEvents pnlCalendar As System.Windows.Forms.Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents tmrNavigate As System.Windows.Forms.Timer
    Friend WithEvents lblForward As Label
    Friend WithEvents lblMonth As Label
    Friend WithEvents lblBack As Label
    Friend WithEvents pnlMonth As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents lblYear As Label
    Friend WithEvents ctxMonthYear As System.Windows.Forms.ContextMenu
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendar))
        Me.pnlCalendar = New System.Windows.Forms.Panel()
        Me.Label1 = New Label()
        Me.pnlMonth = New System.Windows.Forms.Panel()
        Me.lblYear = New Label()
        Me.lblForward = New Label()
        Me.lblMonth = New Label()
        Me.lblBack = New Label()
        Me.btnClose = New Button()
        Me.Label5 = New Label()
        Me.btnToday = New Button()
        Me.lbl42 = New System.Windows.Forms.LinkLabel()
        Me.lbl41 = New System.Windows.Forms.LinkLabel()
        Me.lbl40 = New System.Windows.Forms.LinkLabel()
        Me.lbl39 = New System.Windows.Forms.LinkLabel()
        Me.lbl38 = New System.Windows.Forms.LinkLabel()
        Me.lbl37 = New System.Windows.Forms.LinkLabel()
        Me.lbl36 = New System.Windows.Forms.LinkLabel()
        Me.lbl35 = New System.Windows.Forms.LinkLabel()
        Me.lbl34 = New System.Windows.Forms.LinkLabel()
        Me.lbl33 = New System.Windows.Forms.LinkLabel()
        Me.lbl32 = New System.Windows.Forms.LinkLabel()
        Me.lbl31 = New System.Windows.Forms.LinkLabel()
        Me.lbl30 = New System.Windows.Forms.LinkLabel()
        Me.lbl29 = New System.Windows.Forms.LinkLabel()
        Me.lbl28 = New System.Windows.Forms.LinkLabel()
        Me.lbl27 = New System.Windows.Forms.LinkLabel()
        Me.lbl26 = New System.Windows.Forms.LinkLabel()
        Me.lbl25 = New System.Windows.Forms.LinkLabel()
        Me.lbl24 = New System.Windows.Forms.LinkLabel()
        Me.lbl23 = New System.Windows.Forms.LinkLabel()
        Me.lbl22 = New System.Windows.Forms.LinkLabel()
        Me.lbl21 = New System.Windows.Forms.LinkLabel()
        Me.lbl20 = New System.Windows.Forms.LinkLabel()
        Me.lbl19 = New System.Windows.Forms.LinkLabel()
        Me.lbl18 = New System.Windows.Forms.LinkLabel()
        Me.lbl17 = New System.Windows.Forms.LinkLabel()
        Me.lbl16 = New System.Windows.Forms.LinkLabel()
        Me.lbl15 = New System.Windows.Forms.LinkLabel()
        Me.lbl14 = New System.Windows.Forms.LinkLabel()
        Me.lbl13 = New System.Windows.Forms.LinkLabel()
        Me.lbl12 = New System.Windows.Forms.LinkLabel()
        Me.lbl11 = New System.Windows.Forms.LinkLabel()
        Me.lbl10 = New System.Windows.Forms.LinkLabel()
        Me.lbl09 = New System.Windows.Forms.LinkLabel()
        Me.lbl08 = New System.Windows.Forms.LinkLabel()
        Me.lbl07 = New System.Windows.Forms.LinkLabel()
        Me.lbl06 = New System.Windows.Forms.LinkLabel()
        Me.lbl05 = New System.Windows.Forms.LinkLabel()
        Me.lbl04 = New System.Windows.Forms.LinkLabel()
        Me.lbl03 = New System.Windows.Forms.LinkLabel()
        Me.lbl02 = New System.Windows.Forms.LinkLabel()
        Me.lbl01 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New Label()
        Me.lblDayName7 = New Label()
        Me.lblDayName6 = New Label()
        Me.lblDayName5 = New Label()
        Me.lblDayName4 = New Label()
        Me.lblDayName3 = New Label()
        Me.lblDayName2 = New Label()
        Me.lblDayName1 = New Label()
        Me.tipHoliday = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New Button()
        Me.ctxMonthYear = New System.Windows.Forms.ContextMenu()
        Me.tmrNavigate = New System.Windows.Forms.Timer(Me.components)
        Me.pnlCalendar.SuspendLayout()
        Me.pnlMonth.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCalendar
        '
        Me.pnlCalendar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlCalendar.BackColor = System.Drawing.SystemColors.Window
        Me.pnlCalendar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlCalendar.Controls.Add(Me.Label1)
        Me.pnlCalendar.Controls.Add(Me.pnlMonth)
        Me.pnlCalendar.Controls.Add(Me.btnClose)
        Me.pnlCalendar.Controls.Add(Me.Label5)
        Me.pnlCalendar.Controls.Add(Me.btnToday)
        Me.pnlCalendar.Controls.Add(Me.lbl42)
        Me.pnlCalendar.Controls.Add(Me.lbl41)
        Me.pnlCalendar.Controls.Add(Me.lbl40)
        Me.pnlCalendar.Controls.Add(Me.lbl39)
        Me.pnlCalendar.Controls.Add(Me.lbl38)
        Me.pnlCalendar.Controls.Add(Me.lbl37)
        Me.pnlCalendar.Controls.Add(Me.lbl36)
        Me.pnlCalendar.Controls.Add(Me.lbl35)
        Me.pnlCalendar.Controls.Add(Me.lbl34)
        Me.pnlCalendar.Controls.Add(Me.lbl33)
        Me.pnlCalendar.Controls.Add(Me.lbl32)
        Me.pnlCalendar.Controls.Add(Me.lbl31)
        Me.pnlCalendar.Controls.Add(Me.lbl30)
        Me.pnlCalendar.Controls.Add(Me.lbl29)
        Me.pnlCalendar.Controls.Add(Me.lbl28)
        Me.pnlCalendar.Controls.Add(Me.lbl27)
        Me.pnlCalendar.Controls.Add(Me.lbl26)
        Me.pnlCalendar.Controls.Add(Me.lbl25)
        Me.pnlCalendar.Controls.Add(Me.lbl24)
        Me.pnlCalendar.Controls.Add(Me.lbl23)
        Me.pnlCalendar.Controls.Add(Me.lbl22)
        Me.pnlCalendar.Controls.Add(Me.lbl21)
        Me.pnlCalendar.Controls.Add(Me.lbl20)
        Me.pnlCalendar.Controls.Add(Me.lbl19)
        Me.pnlCalendar.Controls.Add(Me.lbl18)
        Me.pnlCalendar.Controls.Add(Me.lbl17)
        Me.pnlCalendar.Controls.Add(Me.lbl16)
        Me.pnlCalendar.Controls.Add(Me.lbl15)
        Me.pnlCalendar.Controls.Add(Me.lbl14)
        Me.pnlCalendar.Controls.Add(Me.lbl13)
        Me.pnlCalendar.Controls.Add(Me.lbl12)
        Me.pnlCalendar.Controls.Add(Me.lbl11)
        Me.pnlCalendar.Controls.Add(Me.lbl10)
        Me.pnlCalendar.Controls.Add(Me.lbl09)
        Me.pnlCalendar.Controls.Add(Me.lbl08)
        Me.pnlCalendar.Controls.Add(Me.lbl07)
        Me.pnlCalendar.Controls.Add(Me.lbl06)
        Me.pnlCalendar.Controls.Add(Me.lbl05)
        Me.pnlCalendar.Controls.Add(Me.lbl04)
        Me.pnlCalendar.Controls.Add(Me.lbl03)
        Me.pnlCalendar.Controls.Add(Me.lbl02)
        Me.pnlCalendar.Controls.Add(Me.lbl01)
        Me.pnlCalendar.Controls.Add(Me.Label11)
        Me.pnlCalendar.Controls.Add(Me.lblDayName7)
        Me.pnlCalendar.Controls.Add(Me.lblDayName6)
        Me.pnlCalendar.Controls.Add(Me.lblDayName5)
        Me.pnlCalendar.Controls.Add(Me.lblDayName4)
        Me.pnlCalendar.Controls.Add(Me.lblDayName3)
        Me.pnlCalendar.Controls.Add(Me.lblDayName2)
        Me.pnlCalendar.Controls.Add(Me.lblDayName1)
        Me.pnlCalendar.Location = New System.Drawing.Point(2, 2)
        Me.pnlCalendar.Name = "pnlCalendar"
        Me.pnlCalendar.Size = New System.Drawing.Size(156, 169)
        Me.pnlCalendar.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 3)
        Me.Label1.TabIndex = 65
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMonth
        '
        Me.pnlMonth.Controls.Add(Me.lblYear)
        Me.pnlMonth.Controls.Add(Me.lblForward)
        Me.pnlMonth.Controls.Add(Me.lblMonth)
        Me.pnlMonth.Controls.Add(Me.lblBack)
        Me.pnlMonth.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMonth.Location = New System.Drawing.Point(0, 0)
        Me.pnlMonth.Name = "pnlMonth"
        Me.pnlMonth.Size = New System.Drawing.Size(152, 17)
        Me.pnlMonth.TabIndex = 57
        '
        'lblYear
        '
        Me.lblYear.AutoEllipsis = True
        Me.lblYear.BackColor = System.Drawing.SystemColors.Control
        Me.lblYear.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.HighlightBorder = False
        Me.lblYear.Location = New System.Drawing.Point(96, 0)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(40, 17)
        Me.lblYear.TabIndex = 64
        Me.lblYear.Text = "2002"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblForward
        '
        Me.lblForward.AutoEllipsis = True
        Me.lblForward.BackColor = System.Drawing.SystemColors.Control
        Me.lblForward.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblForward.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblForward.HighlightBorder = False
        Me.lblForward.Location = New System.Drawing.Point(136, 0)
        Me.lblForward.Name = "lblForward"
        Me.lblForward.Size = New System.Drawing.Size(16, 17)
        Me.lblForward.TabIndex = 62
        Me.lblForward.Text = "4"
        Me.lblForward.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth
        '
        Me.lblMonth.AutoEllipsis = True
        Me.lblMonth.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMonth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.HighlightBorder = False
        Me.lblMonth.Location = New System.Drawing.Point(16, 0)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(80, 17)
        Me.lblMonth.TabIndex = 61
        Me.lblMonth.Text = "September"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBack
        '
        Me.lblBack.AutoEllipsis = True
        Me.lblBack.BackColor = System.Drawing.SystemColors.Control
        Me.lblBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBack.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblBack.HighlightBorder = False
        Me.lblBack.Location = New System.Drawing.Point(0, 0)
        Me.lblBack.Name = "lblBack"
        Me.lblBack.Size = New System.Drawing.Size(16, 17)
        Me.lblBack.TabIndex = 63
        Me.lblBack.Text = "3"
        Me.lblBack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(85, 136)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(45, 21)
        Me.btnClose.TabIndex = 55
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(14, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 3)
        Me.Label5.TabIndex = 54
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnToday
        '
        Me.btnToday.AutoEllipsis = True
        Me.btnToday.BackColor = System.Drawing.SystemColors.Control
        Me.btnToday.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToday.Location = New System.Drawing.Point(24, 136)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(45, 21)
        Me.btnToday.TabIndex = 53
        Me.btnToday.TabStop = False
        Me.btnToday.Text = "Today"
        Me.btnToday.UseVisualStyleBackColor = False
        '
        'lbl42
        '
        Me.lbl42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl42.Location = New System.Drawing.Point(122, 115)
        Me.lbl42.Name = "lbl42"
        Me.lbl42.Size = New System.Drawing.Size(19, 16)
        Me.lbl42.TabIndex = 52
        Me.lbl42.TabStop = True
        Me.lbl42.Text = "42"
        Me.lbl42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl41
        '
        Me.lbl41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl41.Location = New System.Drawing.Point(103, 115)
        Me.lbl41.Name = "lbl41"
        Me.lbl41.Size = New System.Drawing.Size(19, 16)
        Me.lbl41.TabIndex = 51
        Me.lbl41.TabStop = True
        Me.lbl41.Text = "41"
        Me.lbl41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl40
        '
        Me.lbl40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl40.Location = New System.Drawing.Point(84, 115)
        Me.lbl40.Name = "lbl40"
        Me.lbl40.Size = New System.Drawing.Size(19, 16)
        Me.lbl40.TabIndex = 50
        Me.lbl40.TabStop = True
        Me.lbl40.Text = "40"
        Me.lbl40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl39
        '
        Me.lbl39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl39.Location = New System.Drawing.Point(65, 115)
        Me.lbl39.Name = "lbl39"
        Me.lbl39.Size = New System.Drawing.Size(19, 16)
        Me.lbl39.TabIndex = 49
        Me.lbl39.TabStop = True
        Me.lbl39.Text = "39"
        Me.lbl39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl38
        '
        Me.lbl38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl38.Location = New System.Drawing.Point(46, 115)
        Me.lbl38.Name = "lbl38"
        Me.lbl38.Size = New System.Drawing.Size(19, 16)
        Me.lbl38.TabIndex = 48
        Me.lbl38.TabStop = True
        Me.lbl38.Text = "38"
        Me.lbl38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl37
        '
        Me.lbl37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl37.Location = New System.Drawing.Point(27, 115)
        Me.lbl37.Name = "lbl37"
        Me.lbl37.Size = New System.Drawing.Size(19, 16)
        Me.lbl37.TabIndex = 47
        Me.lbl37.TabStop = True
        Me.lbl37.Text = "37"
        Me.lbl37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl36
        '
        Me.lbl36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl36.Location = New System.Drawing.Point(8, 115)
        Me.lbl36.Name = "lbl36"
        Me.lbl36.Size = New System.Drawing.Size(19, 16)
        Me.lbl36.TabIndex = 46
        Me.lbl36.TabStop = True
        Me.lbl36.Text = "36"
        Me.lbl36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl35
        '
        Me.lbl35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl35.Location = New System.Drawing.Point(122, 99)
        Me.lbl35.Name = "lbl35"
        Me.lbl35.Size = New System.Drawing.Size(19, 16)
        Me.lbl35.TabIndex = 45
        Me.lbl35.TabStop = True
        Me.lbl35.Text = "35"
        Me.lbl35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl34
        '
        Me.lbl34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl34.Location = New System.Drawing.Point(103, 99)
        Me.lbl34.Name = "lbl34"
        Me.lbl34.Size = New System.Drawing.Size(19, 16)
        Me.lbl34.TabIndex = 44
        Me.lbl34.TabStop = True
        Me.lbl34.Text = "34"
        Me.lbl34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl33
        '
        Me.lbl33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl33.Location = New System.Drawing.Point(84, 99)
        Me.lbl33.Name = "lbl33"
        Me.lbl33.Size = New System.Drawing.Size(19, 16)
        Me.lbl33.TabIndex = 43
        Me.lbl33.TabStop = True
        Me.lbl33.Text = "33"
        Me.lbl33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl32
        '
        Me.lbl32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl32.Location = New System.Drawing.Point(65, 99)
        Me.lbl32.Name = "lbl32"
        Me.lbl32.Size = New System.Drawing.Size(19, 16)
        Me.lbl32.TabIndex = 42
        Me.lbl32.TabStop = True
        Me.lbl32.Text = "32"
        Me.lbl32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl31
        '
        Me.lbl31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl31.Location = New System.Drawing.Point(46, 99)
        Me.lbl31.Name = "lbl31"
        Me.lbl31.Size = New System.Drawing.Size(19, 16)
        Me.lbl31.TabIndex = 41
        Me.lbl31.TabStop = True
        Me.lbl31.Text = "31"
        Me.lbl31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl30
        '
        Me.lbl30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl30.Location = New System.Drawing.Point(27, 99)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Size = New System.Drawing.Size(19, 16)
        Me.lbl30.TabIndex = 40
        Me.lbl30.TabStop = True
        Me.lbl30.Text = "30"
        Me.lbl30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl29
        '
        Me.lbl29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl29.Location = New System.Drawing.Point(8, 99)
        Me.lbl29.Name = "lbl29"
        Me.lbl29.Size = New System.Drawing.Size(19, 16)
        Me.lbl29.TabIndex = 39
        Me.lbl29.TabStop = True
        Me.lbl29.Text = "29"
        Me.lbl29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl28
        '
        Me.lbl28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl28.Location = New System.Drawing.Point(122, 83)
        Me.lbl28.Name = "lbl28"
        Me.lbl28.Size = New System.Drawing.Size(19, 16)
        Me.lbl28.TabIndex = 38
        Me.lbl28.TabStop = True
        Me.lbl28.Text = "28"
        Me.lbl28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl27
        '
        Me.lbl27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl27.Location = New System.Drawing.Point(103, 83)
        Me.lbl27.Name = "lbl27"
        Me.lbl27.Size = New System.Drawing.Size(19, 16)
        Me.lbl27.TabIndex = 37
        Me.lbl27.TabStop = True
        Me.lbl27.Text = "27"
        Me.lbl27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl26
        '
        Me.lbl26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl26.Location = New System.Drawing.Point(84, 83)
        Me.lbl26.Name = "lbl26"
        Me.lbl26.Size = New System.Drawing.Size(19, 16)
        Me.lbl26.TabIndex = 36
        Me.lbl26.TabStop = True
        Me.lbl26.Text = "26"
        Me.lbl26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl25
        '
        Me.lbl25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25.Location = New System.Drawing.Point(65, 83)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(19, 16)
        Me.lbl25.TabIndex = 35
        Me.lbl25.TabStop = True
        Me.lbl25.Text = "25"
        Me.lbl25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl24
        '
        Me.lbl24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl24.Location = New System.Drawing.Point(46, 83)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(19, 16)
        Me.lbl24.TabIndex = 34
        Me.lbl24.TabStop = True
        Me.lbl24.Text = "24"
        Me.lbl24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl23
        '
        Me.lbl23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl23.Location = New System.Drawing.Point(27, 83)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(19, 16)
        Me.lbl23.TabIndex = 33
        Me.lbl23.TabStop = True
        Me.lbl23.Text = "23"
        Me.lbl23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl22
        '
        Me.lbl22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl22.Location = New System.Drawing.Point(8, 83)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(19, 16)
        Me.lbl22.TabIndex = 32
        Me.lbl22.TabStop = True
        Me.lbl22.Text = "22"
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl21
        '
        Me.lbl21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.Location = New System.Drawing.Point(122, 67)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(19, 16)
        Me.lbl21.TabIndex = 31
        Me.lbl21.TabStop = True
        Me.lbl21.Text = "21"
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl20
        '
        Me.lbl20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.Location = New System.Drawing.Point(103, 67)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(19, 16)
        Me.lbl20.TabIndex = 30
        Me.lbl20.TabStop = True
        Me.lbl20.Text = "20"
        Me.lbl20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl19
        '
        Me.lbl19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl19.Location = New System.Drawing.Point(84, 67)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(19, 16)
        Me.lbl19.TabIndex = 29
        Me.lbl19.TabStop = True
        Me.lbl19.Text = "19"
        Me.lbl19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl18
        '
        Me.lbl18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl18.Location = New System.Drawing.Point(65, 67)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(19, 16)
        Me.lbl18.TabIndex = 28
        Me.lbl18.TabStop = True
        Me.lbl18.Text = "18"
        Me.lbl18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl17
        '
        Me.lbl17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl17.Location = New System.Drawing.Point(46, 67)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(19, 16)
        Me.lbl17.TabIndex = 27
        Me.lbl17.TabStop = True
        Me.lbl17.Text = "17"
        Me.lbl17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl16
        '
        Me.lbl16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl16.Location = New System.Drawing.Point(27, 67)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(19, 16)
        Me.lbl16.TabIndex = 26
        Me.lbl16.TabStop = True
        Me.lbl16.Text = "16"
        Me.lbl16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl15
        '
        Me.lbl15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.Location = New System.Drawing.Point(8, 67)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(19, 16)
        Me.lbl15.TabIndex = 25
        Me.lbl15.TabStop = True
        Me.lbl15.Text = "15"
        Me.lbl15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl14
        '
        Me.lbl14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.Location = New System.Drawing.Point(122, 51)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(19, 16)
        Me.lbl14.TabIndex = 24
        Me.lbl14.TabStop = True
        Me.lbl14.Text = "14"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl13
        '
        Me.lbl13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.Location = New System.Drawing.Point(103, 51)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(19, 16)
        Me.lbl13.TabIndex = 23
        Me.lbl13.TabStop = True
        Me.lbl13.Text = "13"
        Me.lbl13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl12
        '
        Me.lbl12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(84, 51)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(19, 16)
        Me.lbl12.TabIndex = 22
        Me.lbl12.TabStop = True
        Me.lbl12.Text = "12"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl11
        '
        Me.lbl11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.Location = New System.Drawing.Point(65, 51)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(19, 16)
        Me.lbl11.TabIndex = 21
        Me.lbl11.TabStop = True
        Me.lbl11.Text = "11"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl10
        '
        Me.lbl10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.Location = New System.Drawing.Point(46, 51)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(19, 16)
        Me.lbl10.TabIndex = 20
        Me.lbl10.TabStop = True
        Me.lbl10.Text = "10"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl09
        '
        Me.lbl09.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl09.Location = New System.Drawing.Point(27, 51)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(19, 16)
        Me.lbl09.TabIndex = 19
        Me.lbl09.TabStop = True
        Me.lbl09.Text = "9"
        Me.lbl09.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl08
        '
        Me.lbl08.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl08.Location = New System.Drawing.Point(8, 51)
        Me.lbl08.Name = "lbl08"
        Me.lbl08.Size = New System.Drawing.Size(19, 16)
        Me.lbl08.TabIndex = 18
        Me.lbl08.TabStop = True
        Me.lbl08.Text = "8"
        Me.lbl08.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl07
        '
        Me.lbl07.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl07.Location = New System.Drawing.Point(122, 35)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(19, 16)
        Me.lbl07.TabIndex = 17
        Me.lbl07.TabStop = True
        Me.lbl07.Text = "7"
        Me.lbl07.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl06
        '
        Me.lbl06.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl06.Location = New System.Drawing.Point(103, 35)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(19, 16)
        Me.lbl06.TabIndex = 16
        Me.lbl06.TabStop = True
        Me.lbl06.Text = "6"
        Me.lbl06.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl05
        '
        Me.lbl05.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl05.Location = New System.Drawing.Point(84, 35)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(19, 16)
        Me.lbl05.TabIndex = 15
        Me.lbl05.TabStop = True
        Me.lbl05.Text = "5"
        Me.lbl05.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl04
        '
        Me.lbl04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl04.Location = New System.Drawing.Point(65, 35)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(19, 16)
        Me.lbl04.TabIndex = 14
        Me.lbl04.TabStop = True
        Me.lbl04.Text = "4"
        Me.lbl04.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl03
        '
        Me.lbl03.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl03.Location = New System.Drawing.Point(46, 35)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(19, 16)
        Me.lbl03.TabIndex = 13
        Me.lbl03.TabStop = True
        Me.lbl03.Text = "3"
        Me.lbl03.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl02
        '
        Me.lbl02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl02.Location = New System.Drawing.Point(27, 35)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(19, 16)
        Me.lbl02.TabIndex = 12
        Me.lbl02.TabStop = True
        Me.lbl02.Text = "2"
        Me.lbl02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl01
        '
        Me.lbl01.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl01.Location = New System.Drawing.Point(8, 35)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(19, 16)
        Me.lbl01.TabIndex = 11
        Me.lbl01.TabStop = True
        Me.lbl01.Text = "1"
        Me.lbl01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(14, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 3)
        Me.Label11.TabIndex = 10
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDayName7
        '
        Me.lblDayName7.AutoEllipsis = True
        Me.lblDayName7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName7.HighlightBorder = False
        Me.lblDayName7.Location = New System.Drawing.Point(122, 19)
        Me.lblDayName7.Name = "lblDayName7"
        Me.lblDayName7.Size = New System.Drawing.Size(19, 17)
        Me.lblDayName7.TabIndex = 9
        Me.lblDayName7.Text = "S"
        Me.lblDayName7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDayName6
        '
        Me.lblDayName6.AutoEllipsis = True
        Me.lblDayName6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName6.HighlightBorder = False
        Me.lblDayName6.Location = New System.Drawing.Point(103, 19)
        Me.lblDayName6.Name = "lblDayName6"
        Me.lblDayName6.Size = New System.Drawing.Size(19, 17)
        Me.lblDayName6.TabIndex = 8
        Me.lblDayName6.Text = "F"
        Me.lblDayName6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDayName5
        '
        Me.lblDayName5.AutoEllipsis = True
        Me.lblDayName5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName5.HighlightBorder = False
        Me.lblDayName5.Location = New System.Drawing.Point(84, 19)
        Me.lblDayName5.Name = "lblDayName5"
        Me.lblDayName5.Size = New System.Drawing.Size(19, 17)
        Me.lblDayName5.TabIndex = 7
        Me.lblDayName5.Text = "T"
        Me.lblDayName5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDayName4
        '
        Me.lblDayName4.AutoEllipsis = True
        Me.lblDayName4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName4.HighlightBorder = False
        Me.lblDayName4.Location = New System.Drawing.Point(65, 19)
        Me.lblDayName4.Name = "lblDayName4"
        Me.lblDayName4.Size = New System.Drawing.Size(19, 17)
        Me.lblDayName4.TabIndex = 6
        Me.lblDayName4.Text = "W"
        Me.lblDayName4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDayName3
        '
        Me.lblDayName3.AutoEllipsis = True
        Me.lblDayName3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName3.HighlightBorder = False
        Me.lblDayName3.Location = New System.Drawing.Point(46, 19)
        Me.lblDayName3.Name = "lblDayName3"
        Me.lblDayName3.Size = New System.Drawing.Size(19, 17)
        Me.lblDayName3.TabIndex = 5
        Me.lblDayName3.Text = "T"
        Me.lblDayName3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDayName2
        '
        Me.lblDayName2.AutoEllipsis = True
        Me.lblDayName2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName2.HighlightBorder = False
        Me.lblDayName2.Location = New System.Drawing.Point(27, 19)
        Me.lblDayName2.Name = "lblDayName2"
        Me.lblDayName2.Size = New System.Drawing.Size(19, 17)
        Me.lblDayName2.TabIndex = 4
        Me.lblDayName2.Text = "M"
        Me.lblDayName2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDayName1
        '
        Me.lblDayName1.AutoEllipsis = True
        Me.lblDayName1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName1.HighlightBorder = False
        Me.lblDayName1.Location = New System.Drawing.Point(8, 19)
        Me.lblDayName1.Name = "lblDayName1"
        Me.lblDayName1.Size = New System.Drawing.Size(19, 17)
        Me.lblDayName1.TabIndex = 3
        Me.lblDayName1.Text = "S"
        Me.lblDayName1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 173)
        Me.Button1.TabIndex = 57
        Me.Button1.UseVisualStyleBackColor = False
        '
        'tmrNavigate
        '
        Me.tmrNavigate.Interval = 200
        '
        'frmCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(160, 173)
        Me.Controls.Add(Me.pnlCalendar)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCalendar"
        Me.ShowInTaskbar = False
        Me.Text = "frmCalendar"
        Me.pnlCalendar.ResumeLayout(False)
        Me.pnlMonth.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
