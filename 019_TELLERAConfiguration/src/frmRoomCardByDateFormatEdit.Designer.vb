Option Strict On

Imports TELLERA.Common.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomCardByDateFormatEdit

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.btnSearchFontEventTimes = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtFontEventTimes = New System.Windows.Forms.TextBox()
        Me.chkShowEventTimes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnSearchFontEventName = New TELLERA.Common.Controls.Button()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtFontEventName = New System.Windows.Forms.TextBox()
        Me.chkShowEventName = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnSearchFontGroup = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtFontGroup = New System.Windows.Forms.TextBox()
        Me.chkShowGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnSearchFontDate = New TELLERA.Common.Controls.Button()
        Me.btnSearchFontRoom = New TELLERA.Common.Controls.Button()
        Me.lblFontDate = New TELLERA.Common.Controls.Label()
        Me.lblFontRoom = New TELLERA.Common.Controls.Label()
        Me.txtFontDate = New System.Windows.Forms.TextBox()
        Me.txtFontRoom = New System.Windows.Forms.TextBox()
        Me.chkShowDate = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.fntFont = New System.Windows.Forms.FontDialog()
        Me.btnReset = New TELLERA.Common.Controls.Button()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.btnReset)
        Me.tabDescription.Controls.Add(Me.btnSearchFontEventTimes)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.txtFontEventTimes)
        Me.tabDescription.Controls.Add(Me.chkShowEventTimes)
        Me.tabDescription.Controls.Add(Me.btnSearchFontEventName)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.txtFontEventName)
        Me.tabDescription.Controls.Add(Me.chkShowEventName)
        Me.tabDescription.Controls.Add(Me.btnSearchFontGroup)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtFontGroup)
        Me.tabDescription.Controls.Add(Me.chkShowGroup)
        Me.tabDescription.Controls.Add(Me.btnSearchFontDate)
        Me.tabDescription.Controls.Add(Me.btnSearchFontRoom)
        Me.tabDescription.Controls.Add(Me.lblFontDate)
        Me.tabDescription.Controls.Add(Me.lblFontRoom)
        Me.tabDescription.Controls.Add(Me.txtFontDate)
        Me.tabDescription.Controls.Add(Me.txtFontRoom)
        Me.tabDescription.Controls.Add(Me.chkShowDate)
        Me.tabDescription.Controls.Add(Me.chkShowRoom)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(568, 272)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Fields"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'btnSearchFontEventTimes
        '
        Me.btnSearchFontEventTimes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontEventTimes.AutoEllipsis = True
        Me.btnSearchFontEventTimes.Location = New System.Drawing.Point(466, 117)
        Me.btnSearchFontEventTimes.Name = "btnSearchFontEventTimes"
        Me.btnSearchFontEventTimes.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontEventTimes.TabIndex = 14
        Me.btnSearchFontEventTimes.Tag = "FontDate"
        Me.btnSearchFontEventTimes.Text = "..."
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(146, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Font:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFontEventTimes
        '
        Me.txtFontEventTimes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontEventTimes.Location = New System.Drawing.Point(190, 117)
        Me.txtFontEventTimes.Name = "txtFontEventTimes"
        Me.txtFontEventTimes.ReadOnly = True
        Me.txtFontEventTimes.Size = New System.Drawing.Size(272, 20)
        Me.txtFontEventTimes.TabIndex = 13
        '
        'chkShowEventTimes
        '
        Me.chkShowEventTimes.AutoEllipsis = True
        Me.chkShowEventTimes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowEventTimes.Location = New System.Drawing.Point(6, 115)
        Me.chkShowEventTimes.Name = "chkShowEventTimes"
        Me.chkShowEventTimes.Size = New System.Drawing.Size(136, 24)
        Me.chkShowEventTimes.TabIndex = 12
        Me.chkShowEventTimes.Text = "Show Event Times:"
        '
        'btnSearchFontEventName
        '
        Me.btnSearchFontEventName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontEventName.AutoEllipsis = True
        Me.btnSearchFontEventName.Location = New System.Drawing.Point(466, 91)
        Me.btnSearchFontEventName.Name = "btnSearchFontEventName"
        Me.btnSearchFontEventName.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontEventName.TabIndex = 11
        Me.btnSearchFontEventName.Tag = "FontDate"
        Me.btnSearchFontEventName.Text = "..."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(146, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Font:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFontEventName
        '
        Me.txtFontEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontEventName.Location = New System.Drawing.Point(190, 91)
        Me.txtFontEventName.Name = "txtFontEventName"
        Me.txtFontEventName.ReadOnly = True
        Me.txtFontEventName.Size = New System.Drawing.Size(272, 20)
        Me.txtFontEventName.TabIndex = 10
        '
        'chkShowEventName
        '
        Me.chkShowEventName.AutoEllipsis = True
        Me.chkShowEventName.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowEventName.Location = New System.Drawing.Point(6, 89)
        Me.chkShowEventName.Name = "chkShowEventName"
        Me.chkShowEventName.Size = New System.Drawing.Size(136, 24)
        Me.chkShowEventName.TabIndex = 9
        Me.chkShowEventName.Text = "Show Event Name:"
        '
        'btnSearchFontGroup
        '
        Me.btnSearchFontGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontGroup.AutoEllipsis = True
        Me.btnSearchFontGroup.Location = New System.Drawing.Point(466, 65)
        Me.btnSearchFontGroup.Name = "btnSearchFontGroup"
        Me.btnSearchFontGroup.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontGroup.TabIndex = 8
        Me.btnSearchFontGroup.Tag = "FontDate"
        Me.btnSearchFontGroup.Text = "..."
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(146, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Font:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFontGroup
        '
        Me.txtFontGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontGroup.Location = New System.Drawing.Point(190, 65)
        Me.txtFontGroup.Name = "txtFontGroup"
        Me.txtFontGroup.ReadOnly = True
        Me.txtFontGroup.Size = New System.Drawing.Size(272, 20)
        Me.txtFontGroup.TabIndex = 7
        '
        'chkShowGroup
        '
        Me.chkShowGroup.AutoEllipsis = True
        Me.chkShowGroup.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowGroup.Location = New System.Drawing.Point(6, 63)
        Me.chkShowGroup.Name = "chkShowGroup"
        Me.chkShowGroup.Size = New System.Drawing.Size(136, 24)
        Me.chkShowGroup.TabIndex = 6
        Me.chkShowGroup.Text = "Show Group:"
        '
        'btnSearchFontDate
        '
        Me.btnSearchFontDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontDate.AutoEllipsis = True
        Me.btnSearchFontDate.Location = New System.Drawing.Point(466, 39)
        Me.btnSearchFontDate.Name = "btnSearchFontDate"
        Me.btnSearchFontDate.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontDate.TabIndex = 5
        Me.btnSearchFontDate.Tag = "FontDate"
        Me.btnSearchFontDate.Text = "..."
        '
        'btnSearchFontRoom
        '
        Me.btnSearchFontRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFontRoom.AutoEllipsis = True
        Me.btnSearchFontRoom.Location = New System.Drawing.Point(466, 11)
        Me.btnSearchFontRoom.Name = "btnSearchFontRoom"
        Me.btnSearchFontRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchFontRoom.TabIndex = 2
        Me.btnSearchFontRoom.Tag = "FontRoom"
        Me.btnSearchFontRoom.Text = "..."
        '
        'lblFontDate
        '
        Me.lblFontDate.AutoEllipsis = True
        Me.lblFontDate.Location = New System.Drawing.Point(146, 39)
        Me.lblFontDate.Name = "lblFontDate"
        Me.lblFontDate.Size = New System.Drawing.Size(44, 20)
        Me.lblFontDate.TabIndex = 56
        Me.lblFontDate.Text = "Font:"
        Me.lblFontDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFontRoom
        '
        Me.lblFontRoom.AutoEllipsis = True
        Me.lblFontRoom.Location = New System.Drawing.Point(146, 11)
        Me.lblFontRoom.Name = "lblFontRoom"
        Me.lblFontRoom.Size = New System.Drawing.Size(44, 20)
        Me.lblFontRoom.TabIndex = 55
        Me.lblFontRoom.Text = "Font:"
        Me.lblFontRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFontDate
        '
        Me.txtFontDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontDate.Location = New System.Drawing.Point(190, 39)
        Me.txtFontDate.Name = "txtFontDate"
        Me.txtFontDate.ReadOnly = True
        Me.txtFontDate.Size = New System.Drawing.Size(272, 20)
        Me.txtFontDate.TabIndex = 4
        '
        'txtFontRoom
        '
        Me.txtFontRoom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFontRoom.Location = New System.Drawing.Point(190, 11)
        Me.txtFontRoom.Name = "txtFontRoom"
        Me.txtFontRoom.ReadOnly = True
        Me.txtFontRoom.Size = New System.Drawing.Size(272, 20)
        Me.txtFontRoom.TabIndex = 1
        '
        'chkShowDate
        '
        Me.chkShowDate.AutoEllipsis = True
        Me.chkShowDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowDate.Location = New System.Drawing.Point(6, 37)
        Me.chkShowDate.Name = "chkShowDate"
        Me.chkShowDate.Size = New System.Drawing.Size(136, 24)
        Me.chkShowDate.TabIndex = 3
        Me.chkShowDate.Text = "Show Date:"
        '
        'chkShowRoom
        '
        Me.chkShowRoom.AutoEllipsis = True
        Me.chkShowRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowRoom.Location = New System.Drawing.Point(6, 9)
        Me.chkShowRoom.Name = "chkShowRoom"
        Me.chkShowRoom.Size = New System.Drawing.Size(136, 24)
        Me.chkShowRoom.TabIndex = 0
        Me.chkShowRoom.Text = "Show Room:"
        '
        'fntFont
        '
        Me.fntFont.ScriptsOnly = True
        Me.fntFont.ShowColor = True
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.Location = New System.Drawing.Point(496, 11)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(69, 22)
        Me.btnReset.TabIndex = 69
        Me.btnReset.Text = "&Reset All"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'frmRoomCardByDateFormatEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(584, 341)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmRoomCardByDateFormatEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "By Date Formats (Standard)"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents btnSearchFontDate As Button
    Friend WithEvents btnSearchFontRoom As Button
    Friend WithEvents lblFontDate As Label
    Friend WithEvents lblFontRoom As Label
    Friend WithEvents txtFontDate As System.Windows.Forms.TextBox
    Friend WithEvents txtFontRoom As System.Windows.Forms.TextBox
    Friend WithEvents chkShowDate As CheckBox
    Friend WithEvents chkShowRoom As CheckBox
    Friend WithEvents btnSearchFontEventTimes As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtFontEventTimes As System.Windows.Forms.TextBox
    Friend WithEvents chkShowEventTimes As CheckBox
    Friend WithEvents btnSearchFontEventName As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtFontEventName As System.Windows.Forms.TextBox
    Friend WithEvents chkShowEventName As CheckBox
    Friend WithEvents btnSearchFontGroup As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtFontGroup As System.Windows.Forms.TextBox
    Friend WithEvents chkShowGroup As CheckBox
    Friend WithEvents fntFont As System.Windows.Forms.FontDialog
    Friend WithEvents btnReset As Button

End Class
