<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomCardFormatEdit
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

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As TELLERA.Common.Controls.Label
    Friend WithEvents Label27 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents chkShowRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowDate As TELLERA.Common.Controls.CheckBox
    Friend WithEvents fntFont As System.Windows.Forms.FontDialog
    Friend WithEvents txtFontRoom As System.Windows.Forms.TextBox
    Friend WithEvents txtFontDate As System.Windows.Forms.TextBox
    Friend WithEvents cboField1 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboField2 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboField3 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtFontField1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFontField3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFontField2 As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchFontRoom As TELLERA.Common.Controls.Button
    Friend WithEvents btnSearchFontDate As TELLERA.Common.Controls.Button
    Friend WithEvents btnSearchFontField1 As TELLERA.Common.Controls.Button
    Friend WithEvents btnSearchFontField2 As TELLERA.Common.Controls.Button
    Friend WithEvents btnSearchFontField3 As TELLERA.Common.Controls.Button
    Friend WithEvents lblFontField3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblFontField2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblFontField1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblFontDate As TELLERA.Common.Controls.Label
    Friend WithEvents lblFontRoom As TELLERA.Common.Controls.Label
    Friend WithEvents chkPrintLanscape As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtHeaderTopMargin As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtBodyTopMargin As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.txtBodyTopMargin = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.txtHeaderTopMargin = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.chkPrintLanscape = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnSearchFontField3 = New TELLERA.Common.Controls.Button
        Me.btnSearchFontField2 = New TELLERA.Common.Controls.Button
        Me.btnSearchFontField1 = New TELLERA.Common.Controls.Button
        Me.btnSearchFontDate = New TELLERA.Common.Controls.Button
        Me.btnSearchFontRoom = New TELLERA.Common.Controls.Button
        Me.lblFontField3 = New TELLERA.Common.Controls.Label
        Me.txtFontField3 = New System.Windows.Forms.TextBox
        Me.lblFontField2 = New TELLERA.Common.Controls.Label
        Me.txtFontField2 = New System.Windows.Forms.TextBox
        Me.lblFontField1 = New TELLERA.Common.Controls.Label
        Me.txtFontField1 = New System.Windows.Forms.TextBox
        Me.lblFontDate = New TELLERA.Common.Controls.Label
        Me.lblFontRoom = New TELLERA.Common.Controls.Label
        Me.cboField3 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboField2 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboField1 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtFontDate = New System.Windows.Forms.TextBox
        Me.txtFontRoom = New System.Windows.Forms.TextBox
        Me.chkShowDate = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.Label26 = New TELLERA.Common.Controls.Label
        Me.Label27 = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.fntFont = New System.Windows.Forms.FontDialog
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Size = New System.Drawing.Size(568, 327)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(501, 343)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(418, 343)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 343)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(346, 343)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtBodyTopMargin)
        Me.tabDescription.Controls.Add(Me.Label8)
        Me.tabDescription.Controls.Add(Me.txtHeaderTopMargin)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.chkPrintLanscape)
        Me.tabDescription.Controls.Add(Me.btnSearchFontField3)
        Me.tabDescription.Controls.Add(Me.btnSearchFontField2)
        Me.tabDescription.Controls.Add(Me.btnSearchFontField1)
        Me.tabDescription.Controls.Add(Me.btnSearchFontDate)
        Me.tabDescription.Controls.Add(Me.btnSearchFontRoom)
        Me.tabDescription.Controls.Add(Me.lblFontField3)
        Me.tabDescription.Controls.Add(Me.txtFontField3)
        Me.tabDescription.Controls.Add(Me.lblFontField2)
        Me.tabDescription.Controls.Add(Me.txtFontField2)
        Me.tabDescription.Controls.Add(Me.lblFontField1)
        Me.tabDescription.Controls.Add(Me.txtFontField1)
        Me.tabDescription.Controls.Add(Me.lblFontDate)
        Me.tabDescription.Controls.Add(Me.lblFontRoom)
        Me.tabDescription.Controls.Add(Me.cboField3)
        Me.tabDescription.Controls.Add(Me.cboField2)
        Me.tabDescription.Controls.Add(Me.cboField1)
        Me.tabDescription.Controls.Add(Me.txtFontDate)
        Me.tabDescription.Controls.Add(Me.txtFontRoom)
        Me.tabDescription.Controls.Add(Me.chkShowDate)
        Me.tabDescription.Controls.Add(Me.chkShowRoom)
        Me.tabDescription.Controls.Add(Me.Label7)
        Me.tabDescription.Controls.Add(Me.Label6)
        Me.tabDescription.Controls.Add(Me.Label5)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.Label26)
        Me.tabDescription.Controls.Add(Me.Label27)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(560, 301)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Description"
        '
        'txtBodyTopMargin
        '
        Me.txtBodyTopMargin.DecimalPlaces = 2
        Me.txtBodyTopMargin.DefaultValue = 0
        Me.txtBodyTopMargin.Location = New System.Drawing.Point(124, 188)
        Me.txtBodyTopMargin.MaximumValue = 999999
        Me.txtBodyTopMargin.MinimumValue = 0
        Me.txtBodyTopMargin.Name = "txtBodyTopMargin"
        Me.txtBodyTopMargin.Nullable = False
        Me.txtBodyTopMargin.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtBodyTopMargin.Size = New System.Drawing.Size(52, 20)
        Me.txtBodyTopMargin.TabIndex = 9
        Me.txtBodyTopMargin.Text = "0"
        Me.txtBodyTopMargin.Value = 0
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(4, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 20)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "Top Margin (inches):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHeaderTopMargin
        '
        Me.txtHeaderTopMargin.DecimalPlaces = 2
        Me.txtHeaderTopMargin.DefaultValue = 0
        Me.txtHeaderTopMargin.Location = New System.Drawing.Point(124, 84)
        Me.txtHeaderTopMargin.MaximumValue = 999999
        Me.txtHeaderTopMargin.MinimumValue = 0
        Me.txtHeaderTopMargin.Name = "txtHeaderTopMargin"
        Me.txtHeaderTopMargin.Nullable = False
        Me.txtHeaderTopMargin.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtHeaderTopMargin.Size = New System.Drawing.Size(52, 20)
        Me.txtHeaderTopMargin.TabIndex = 2
        Me.txtHeaderTopMargin.Text = "0"
        Me.txtHeaderTopMargin.Value = 0
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 20)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Top Margin (inches):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPrintLanscape
        '
        Me.chkPrintLanscape.AutoEllipsis = True
        Me.chkPrintLanscape.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintLanscape.Location = New System.Drawing.Point(4, 32)
        Me.chkPrintLanscape.Name = "chkPrintLanscape"
        Me.chkPrintLanscape.Size = New System.Drawing.Size(136, 24)
        Me.chkPrintLanscape.TabIndex = 1
        Me.chkPrintLanscape.Text = "Print Landscape:"
        '
        'btnSearchFontField3
        '
        Me.btnSearchFontField3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontField3.AutoEllipsis = True
        Me.btnSearchFontField3.Enabled = False
        Me.btnSearchFontField3.Location = New System.Drawing.Point(528, 272)
        Me.btnSearchFontField3.Name = "btnSearchFontField3"
        Me.btnSearchFontField3.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontField3.TabIndex = 18
        Me.btnSearchFontField3.Tag = "FontField3"
        Me.btnSearchFontField3.Text = "..."
        '
        'btnSearchFontField2
        '
        Me.btnSearchFontField2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontField2.AutoEllipsis = True
        Me.btnSearchFontField2.Enabled = False
        Me.btnSearchFontField2.Location = New System.Drawing.Point(528, 244)
        Me.btnSearchFontField2.Name = "btnSearchFontField2"
        Me.btnSearchFontField2.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontField2.TabIndex = 15
        Me.btnSearchFontField2.Tag = "FontField2"
        Me.btnSearchFontField2.Text = "..."
        '
        'btnSearchFontField1
        '
        Me.btnSearchFontField1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontField1.AutoEllipsis = True
        Me.btnSearchFontField1.Enabled = False
        Me.btnSearchFontField1.Location = New System.Drawing.Point(528, 216)
        Me.btnSearchFontField1.Name = "btnSearchFontField1"
        Me.btnSearchFontField1.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontField1.TabIndex = 12
        Me.btnSearchFontField1.Tag = "FontField1"
        Me.btnSearchFontField1.Text = "..."
        '
        'btnSearchFontDate
        '
        Me.btnSearchFontDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontDate.AutoEllipsis = True
        Me.btnSearchFontDate.Enabled = False
        Me.btnSearchFontDate.Location = New System.Drawing.Point(464, 138)
        Me.btnSearchFontDate.Name = "btnSearchFontDate"
        Me.btnSearchFontDate.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontDate.TabIndex = 8
        Me.btnSearchFontDate.Tag = "FontDate"
        Me.btnSearchFontDate.Text = "..."
        '
        'btnSearchFontRoom
        '
        Me.btnSearchFontRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontRoom.AutoEllipsis = True
        Me.btnSearchFontRoom.Enabled = False
        Me.btnSearchFontRoom.Location = New System.Drawing.Point(464, 110)
        Me.btnSearchFontRoom.Name = "btnSearchFontRoom"
        Me.btnSearchFontRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontRoom.TabIndex = 5
        Me.btnSearchFontRoom.Tag = "FontRoom"
        Me.btnSearchFontRoom.Text = "..."
        '
        'lblFontField3
        '
        Me.lblFontField3.AutoEllipsis = True
        Me.lblFontField3.Enabled = False
        Me.lblFontField3.HighlightBorder = False
        Me.lblFontField3.Location = New System.Drawing.Point(268, 272)
        Me.lblFontField3.Name = "lblFontField3"
        Me.lblFontField3.Size = New System.Drawing.Size(40, 20)
        Me.lblFontField3.TabIndex = 57
        Me.lblFontField3.Text = "Font:"
        Me.lblFontField3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFontField3
        '
        Me.txtFontField3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontField3.Location = New System.Drawing.Point(312, 272)
        Me.txtFontField3.Name = "txtFontField3"
        Me.txtFontField3.ReadOnly = True
        Me.txtFontField3.Size = New System.Drawing.Size(212, 20)
        Me.txtFontField3.TabIndex = 17
        '
        'lblFontField2
        '
        Me.lblFontField2.AutoEllipsis = True
        Me.lblFontField2.Enabled = False
        Me.lblFontField2.HighlightBorder = False
        Me.lblFontField2.Location = New System.Drawing.Point(268, 244)
        Me.lblFontField2.Name = "lblFontField2"
        Me.lblFontField2.Size = New System.Drawing.Size(40, 20)
        Me.lblFontField2.TabIndex = 54
        Me.lblFontField2.Text = "Font:"
        Me.lblFontField2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFontField2
        '
        Me.txtFontField2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontField2.Location = New System.Drawing.Point(312, 244)
        Me.txtFontField2.Name = "txtFontField2"
        Me.txtFontField2.ReadOnly = True
        Me.txtFontField2.Size = New System.Drawing.Size(212, 20)
        Me.txtFontField2.TabIndex = 14
        '
        'lblFontField1
        '
        Me.lblFontField1.AutoEllipsis = True
        Me.lblFontField1.Enabled = False
        Me.lblFontField1.HighlightBorder = False
        Me.lblFontField1.Location = New System.Drawing.Point(268, 216)
        Me.lblFontField1.Name = "lblFontField1"
        Me.lblFontField1.Size = New System.Drawing.Size(40, 20)
        Me.lblFontField1.TabIndex = 51
        Me.lblFontField1.Text = "Font:"
        Me.lblFontField1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFontField1
        '
        Me.txtFontField1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontField1.Location = New System.Drawing.Point(312, 216)
        Me.txtFontField1.Name = "txtFontField1"
        Me.txtFontField1.ReadOnly = True
        Me.txtFontField1.Size = New System.Drawing.Size(212, 20)
        Me.txtFontField1.TabIndex = 11
        '
        'lblFontDate
        '
        Me.lblFontDate.AutoEllipsis = True
        Me.lblFontDate.Enabled = False
        Me.lblFontDate.HighlightBorder = False
        Me.lblFontDate.Location = New System.Drawing.Point(144, 138)
        Me.lblFontDate.Name = "lblFontDate"
        Me.lblFontDate.Size = New System.Drawing.Size(44, 20)
        Me.lblFontDate.TabIndex = 48
        Me.lblFontDate.Text = "Font:"
        Me.lblFontDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFontRoom
        '
        Me.lblFontRoom.AutoEllipsis = True
        Me.lblFontRoom.Enabled = False
        Me.lblFontRoom.HighlightBorder = False
        Me.lblFontRoom.Location = New System.Drawing.Point(144, 110)
        Me.lblFontRoom.Name = "lblFontRoom"
        Me.lblFontRoom.Size = New System.Drawing.Size(44, 20)
        Me.lblFontRoom.TabIndex = 47
        Me.lblFontRoom.Text = "Font:"
        Me.lblFontRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField3
        '
        Me.cboField3.DisplayMember = "Description"
        Me.cboField3.InitialValueIsNothing = False
        Me.cboField3.Location = New System.Drawing.Point(124, 272)
        Me.cboField3.Name = "cboField3"
        Me.cboField3.PreventDropDown = False
        Me.cboField3.SelectNothingFlag = False
        Me.cboField3.Size = New System.Drawing.Size(140, 21)
        Me.cboField3.TabIndex = 16
        Me.cboField3.Tag = "Field3"
        Me.cboField3.ValueMember = "ID"
        '
        'cboField2
        '
        Me.cboField2.DisplayMember = "Description"
        Me.cboField2.InitialValueIsNothing = False
        Me.cboField2.Location = New System.Drawing.Point(124, 244)
        Me.cboField2.Name = "cboField2"
        Me.cboField2.PreventDropDown = False
        Me.cboField2.SelectNothingFlag = False
        Me.cboField2.Size = New System.Drawing.Size(140, 21)
        Me.cboField2.TabIndex = 13
        Me.cboField2.Tag = "Field2"
        Me.cboField2.ValueMember = "ID"
        '
        'cboField1
        '
        Me.cboField1.DisplayMember = "Description"
        Me.cboField1.InitialValueIsNothing = False
        Me.cboField1.Location = New System.Drawing.Point(124, 216)
        Me.cboField1.Name = "cboField1"
        Me.cboField1.PreventDropDown = False
        Me.cboField1.SelectNothingFlag = False
        Me.cboField1.Size = New System.Drawing.Size(140, 21)
        Me.cboField1.TabIndex = 10
        Me.cboField1.Tag = "Field1"
        Me.cboField1.ValueMember = "ID"
        '
        'txtFontDate
        '
        Me.txtFontDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontDate.Location = New System.Drawing.Point(188, 138)
        Me.txtFontDate.Name = "txtFontDate"
        Me.txtFontDate.ReadOnly = True
        Me.txtFontDate.Size = New System.Drawing.Size(272, 20)
        Me.txtFontDate.TabIndex = 7
        '
        'txtFontRoom
        '
        Me.txtFontRoom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontRoom.Location = New System.Drawing.Point(188, 110)
        Me.txtFontRoom.Name = "txtFontRoom"
        Me.txtFontRoom.ReadOnly = True
        Me.txtFontRoom.Size = New System.Drawing.Size(272, 20)
        Me.txtFontRoom.TabIndex = 4
        '
        'chkShowDate
        '
        Me.chkShowDate.AutoEllipsis = True
        Me.chkShowDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowDate.Location = New System.Drawing.Point(4, 136)
        Me.chkShowDate.Name = "chkShowDate"
        Me.chkShowDate.Size = New System.Drawing.Size(136, 24)
        Me.chkShowDate.TabIndex = 6
        Me.chkShowDate.Text = "Show Date:"
        '
        'chkShowRoom
        '
        Me.chkShowRoom.AutoEllipsis = True
        Me.chkShowRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowRoom.Location = New System.Drawing.Point(4, 108)
        Me.chkShowRoom.Name = "chkShowRoom"
        Me.chkShowRoom.Size = New System.Drawing.Size(136, 24)
        Me.chkShowRoom.TabIndex = 3
        Me.chkShowRoom.Text = "Show Room:"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 20)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Third Field:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 244)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 20)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Second Field:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "First Field:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(24, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Fields"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(552, 2)
        Me.Label4.TabIndex = 33
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(24, 64)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Header"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoEllipsis = True
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(4, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(552, 2)
        Me.Label27.TabIndex = 31
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(124, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(428, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'fntFont
        '
        Me.fntFont.ScriptsOnly = True
        Me.fntFont.ShowColor = True
        '
        'frmRoomCardFormatEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(584, 370)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(592, 404)
        Me.Name = "frmRoomCardFormatEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Room Card Format"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
