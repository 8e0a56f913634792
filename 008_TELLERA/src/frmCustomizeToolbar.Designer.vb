<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomizeToolbar
    Inherits TELLERA.Common.BaseObjects.GenericForm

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

    Friend WithEvents lvwHide As TELLERA.Common.Controls.ListView
    Friend WithEvents lvwShow As TELLERA.Common.Controls.ListView
    Friend WithEvents btnMoveUp As TELLERA.Common.Controls.Button
    Friend WithEvents btnMoveDown As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbIcons As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSmall As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoLarge As TELLERA.Common.Controls.RadioButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lvwHide = New TELLERA.Common.Controls.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.lvwShow = New TELLERA.Common.Controls.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.btnMoveUp = New TELLERA.Common.Controls.Button()
        Me.btnMoveDown = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnAddAll = New TELLERA.Common.Controls.Button()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.gbIcons = New System.Windows.Forms.GroupBox()
        Me.rdoSmall = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoLarge = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbIcons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwHide
        '
        Me.lvwHide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvwHide.AutoSizeColumnHeaders = True
        Me.lvwHide.ColorColumns = ""
        Me.lvwHide.ColorColumnWidth = 0.0R
        Me.lvwHide.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvwHide.ColumnsVisible = 1
        Me.lvwHide.DataSource = Nothing
        Me.lvwHide.DateColumns = ""
        Me.lvwHide.DateFormat = Nothing
        Me.lvwHide.DecimalColumns = ""
        Me.lvwHide.DecimalPlaces = 2
        Me.lvwHide.FullRowSelect = True
        Me.lvwHide.GroupBrowse = False
        Me.lvwHide.HideSelection = False
        Me.lvwHide.Location = New System.Drawing.Point(8, 58)
        Me.lvwHide.MoneyColumns = ""
        Me.lvwHide.MultiSelectSimple = False
        Me.lvwHide.Name = "lvwHide"
        Me.lvwHide.Navigator = False
        Me.lvwHide.NavigatorNode = Nothing
        Me.lvwHide.PercentColumns = ""
        Me.lvwHide.Size = New System.Drawing.Size(192, 203)
        Me.lvwHide.TabIndex = 0
        Me.lvwHide.TimeColumns = ""
        Me.lvwHide.TimeFormat = Nothing
        Me.lvwHide.UseCompatibleStateImageBehavior = False
        Me.lvwHide.View = System.Windows.Forms.View.Details
        Me.lvwHide.WeekdayColumns = ""
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Hide Buttons"
        Me.ColumnHeader1.Width = 188
        '
        'btnAddSelected
        '
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(208, 86)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnAddSelected.TabIndex = 2
        Me.btnAddSelected.Text = ">"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(208, 114)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnRemoveSelected.TabIndex = 3
        Me.btnRemoveSelected.Text = "<"
        '
        'lvwShow
        '
        Me.lvwShow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwShow.AutoSizeColumnHeaders = True
        Me.lvwShow.ColorColumns = ""
        Me.lvwShow.ColorColumnWidth = 0.0R
        Me.lvwShow.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvwShow.ColumnsVisible = 1
        Me.lvwShow.DataSource = Nothing
        Me.lvwShow.DateColumns = ""
        Me.lvwShow.DateFormat = Nothing
        Me.lvwShow.DecimalColumns = ""
        Me.lvwShow.DecimalPlaces = 2
        Me.lvwShow.FullRowSelect = True
        Me.lvwShow.GroupBrowse = False
        Me.lvwShow.HideSelection = False
        Me.lvwShow.Location = New System.Drawing.Point(260, 58)
        Me.lvwShow.MoneyColumns = ""
        Me.lvwShow.MultiSelectSimple = False
        Me.lvwShow.Name = "lvwShow"
        Me.lvwShow.Navigator = False
        Me.lvwShow.NavigatorNode = Nothing
        Me.lvwShow.PercentColumns = ""
        Me.lvwShow.Size = New System.Drawing.Size(187, 203)
        Me.lvwShow.TabIndex = 5
        Me.lvwShow.TimeColumns = ""
        Me.lvwShow.TimeFormat = Nothing
        Me.lvwShow.UseCompatibleStateImageBehavior = False
        Me.lvwShow.View = System.Windows.Forms.View.Details
        Me.lvwShow.WeekdayColumns = ""
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Show Buttons"
        Me.ColumnHeader2.Width = 183
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveUp.AutoEllipsis = True
        Me.btnMoveUp.Location = New System.Drawing.Point(452, 58)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(76, 23)
        Me.btnMoveUp.TabIndex = 6
        Me.btnMoveUp.Text = "Move &Up"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveDown.AutoEllipsis = True
        Me.btnMoveDown.Location = New System.Drawing.Point(452, 86)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(76, 23)
        Me.btnMoveDown.TabIndex = 7
        Me.btnMoveDown.Text = "Move &Down"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 2)
        Me.Label1.TabIndex = 6
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(372, 272)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(452, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "&Cancel"
        '
        'btnAddAll
        '
        Me.btnAddAll.AutoEllipsis = True
        Me.btnAddAll.Location = New System.Drawing.Point(208, 58)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(44, 23)
        Me.btnAddAll.TabIndex = 1
        Me.btnAddAll.Text = ">>"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(208, 142)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(44, 23)
        Me.btnRemoveAll.TabIndex = 4
        Me.btnRemoveAll.Text = "<<"
        '
        'gbIcons
        '
        Me.gbIcons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbIcons.Controls.Add(Me.rdoSmall)
        Me.gbIcons.Controls.Add(Me.rdoLarge)
        Me.gbIcons.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbIcons.Location = New System.Drawing.Point(8, 9)
        Me.gbIcons.Name = "gbIcons"
        Me.gbIcons.Size = New System.Drawing.Size(519, 43)
        Me.gbIcons.TabIndex = 10
        Me.gbIcons.TabStop = False
        Me.gbIcons.Text = "Toolbar Icons"
        '
        'rdoSmall
        '
        Me.rdoSmall.AutoSize = True
        Me.rdoSmall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoSmall.Location = New System.Drawing.Point(106, 19)
        Me.rdoSmall.Name = "rdoSmall"
        Me.rdoSmall.Size = New System.Drawing.Size(79, 17)
        Me.rdoSmall.TabIndex = 1
        Me.rdoSmall.TabStop = True
        Me.rdoSmall.Text = "Small Icons"
        Me.rdoSmall.UseVisualStyleBackColor = True
        '
        'rdoLarge
        '
        Me.rdoLarge.AutoSize = True
        Me.rdoLarge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoLarge.Location = New System.Drawing.Point(19, 19)
        Me.rdoLarge.Name = "rdoLarge"
        Me.rdoLarge.Size = New System.Drawing.Size(81, 17)
        Me.rdoLarge.TabIndex = 0
        Me.rdoLarge.TabStop = True
        Me.rdoLarge.Text = "Large Icons"
        Me.rdoLarge.UseVisualStyleBackColor = True
        '
        'frmCustomizeToolbar
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(532, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbIcons)
        Me.Controls.Add(Me.btnRemoveAll)
        Me.Controls.Add(Me.btnAddAll)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnMoveDown)
        Me.Controls.Add(Me.btnMoveUp)
        Me.Controls.Add(Me.lvwShow)
        Me.Controls.Add(Me.btnRemoveSelected)
        Me.Controls.Add(Me.btnAddSelected)
        Me.Controls.Add(Me.lvwHide)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(540, 336)
        Me.Name = "frmCustomizeToolbar"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Customize Toolbar"
        Me.gbIcons.ResumeLayout(False)
        Me.gbIcons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
