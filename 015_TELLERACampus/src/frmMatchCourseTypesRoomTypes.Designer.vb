<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatchCourseTypesRoomTypes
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoRoomType = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoCourseType = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.cboMatchType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblMatchType = New TELLERA.Common.Controls.Label
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView
        Me.btnAddSelected = New TELLERA.Common.Controls.Button
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView
        Me.btnAddAll = New TELLERA.Common.Controls.Button
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rdoRoomType)
        Me.GroupBox1.Controls.Add(Me.rdoCourseType)
        Me.GroupBox1.Controls.Add(Me.cboMatchType)
        Me.GroupBox1.Controls.Add(Me.lblMatchType)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(569, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Match"
        '
        'rdoRoomType
        '
        Me.rdoRoomType.Location = New System.Drawing.Point(126, 19)
        Me.rdoRoomType.Name = "rdoRoomType"
        Me.rdoRoomType.Size = New System.Drawing.Size(124, 17)
        Me.rdoRoomType.TabIndex = 1
        Me.rdoRoomType.Text = "Room Type"
        Me.rdoRoomType.UseVisualStyleBackColor = True
        '
        'rdoCourseType
        '
        Me.rdoCourseType.AutoSize = True
        Me.rdoCourseType.Location = New System.Drawing.Point(21, 19)
        Me.rdoCourseType.Name = "rdoCourseType"
        Me.rdoCourseType.Size = New System.Drawing.Size(85, 17)
        Me.rdoCourseType.TabIndex = 0
        Me.rdoCourseType.Text = "Course Type"
        Me.rdoCourseType.UseVisualStyleBackColor = True
        '
        'cboMatchType
        '
        Me.cboMatchType.DisplayMember = "Description"
        Me.cboMatchType.FormattingEnabled = True
        Me.cboMatchType.InitialValueIsNothing = False
        Me.cboMatchType.Location = New System.Drawing.Point(377, 17)
        Me.cboMatchType.Name = "cboMatchType"
        Me.cboMatchType.PreventDropDown = False
        Me.cboMatchType.SelectNothingFlag = False
        Me.cboMatchType.Size = New System.Drawing.Size(182, 21)
        Me.cboMatchType.TabIndex = 1
        Me.cboMatchType.ValueMember = "ID"
        '
        'lblMatchType
        '
        Me.lblMatchType.Location = New System.Drawing.Point(256, 17)
        Me.lblMatchType.Name = "lblMatchType"
        Me.lblMatchType.Size = New System.Drawing.Size(115, 20)
        Me.lblMatchType.TabIndex = 1
        Me.lblMatchType.Text = "Course Type:"
        Me.lblMatchType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvAvailable
        '
        Me.dgvAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAvailable.ColorColumnWidth = 0.0!
        Me.dgvAvailable.ColumnsVisible = 1
        Me.dgvAvailable.DataSource = Nothing
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalPlaces = 2
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.Location = New System.Drawing.Point(3, 58)
        Me.dgvAvailable.Name = "dgvAvailable"
        Me.dgvAvailable.Navigator = False
        Me.dgvAvailable.NavigatorNode = Nothing
        Me.dgvAvailable.Size = New System.Drawing.Size(281, 268)
        Me.dgvAvailable.TabIndex = 2
        Me.dgvAvailable.TimeFormat = Nothing
        '
        'btnAddSelected
        '
        Me.btnAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSelected.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnAddSelected.Location = New System.Drawing.Point(302, 87)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(48, 23)
        Me.btnAddSelected.TabIndex = 4
        Me.btnAddSelected.Text = ">"
        Me.btnAddSelected.UseVisualStyleBackColor = True
        '
        'dgvSelected
        '
        Me.dgvSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSelected.ColorColumnWidth = 0.0!
        Me.dgvSelected.ColumnsVisible = 1
        Me.dgvSelected.DataSource = Nothing
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalPlaces = 2
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.Location = New System.Drawing.Point(366, 58)
        Me.dgvSelected.Name = "dgvSelected"
        Me.dgvSelected.Navigator = False
        Me.dgvSelected.NavigatorNode = Nothing
        Me.dgvSelected.Size = New System.Drawing.Size(206, 268)
        Me.dgvSelected.TabIndex = 7
        Me.dgvSelected.TimeFormat = Nothing
        '
        'btnAddAll
        '
        Me.btnAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnAddAll.Location = New System.Drawing.Point(302, 58)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(48, 23)
        Me.btnAddAll.TabIndex = 3
        Me.btnAddAll.Text = ">>"
        Me.btnAddAll.UseVisualStyleBackColor = True
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveSelected.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnRemoveSelected.Location = New System.Drawing.Point(302, 116)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(48, 23)
        Me.btnRemoveSelected.TabIndex = 5
        Me.btnRemoveSelected.Text = "<"
        Me.btnRemoveSelected.UseVisualStyleBackColor = True
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnRemoveAll.Location = New System.Drawing.Point(302, 145)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(48, 23)
        Me.btnRemoveAll.TabIndex = 6
        Me.btnRemoveAll.Text = "<<"
        Me.btnRemoveAll.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnClose.Location = New System.Drawing.Point(497, 334)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(3, 329)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(569, 2)
        Me.Label1.TabIndex = 11
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMatchCourseTypesRoomTypes
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(575, 360)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRemoveAll)
        Me.Controls.Add(Me.btnRemoveSelected)
        Me.Controls.Add(Me.btnAddAll)
        Me.Controls.Add(Me.dgvSelected)
        Me.Controls.Add(Me.btnAddSelected)
        Me.Controls.Add(Me.dgvAvailable)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(583, 394)
        Me.Name = "frmMatchCourseTypesRoomTypes"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Match Course Types/Room Types"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoCourseType As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRoomType As TELLERA.Common.Controls.RadioButton
    Friend WithEvents lblMatchType As TELLERA.Common.Controls.Label
    Friend WithEvents cboMatchType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
End Class
