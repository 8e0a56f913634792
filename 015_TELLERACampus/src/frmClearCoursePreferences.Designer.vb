<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClearCoursePreferences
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClearCoursePreferences))
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.dgvCourses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnRemove.Location = New System.Drawing.Point(729, 36)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "&Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'dgvCourses
        '
        Me.dgvCourses.AllowUserToAddRows = False
        Me.dgvCourses.AllowUserToDeleteRows = False
        Me.dgvCourses.AllowUserToOrderColumns = True
        Me.dgvCourses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvCourses.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvCourses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourses.ColorColumnWidth = 0.0!
        Me.dgvCourses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvCourses.ColumnsVisible = 9
        Me.dgvCourses.DateColumns = CType(resources.GetObject("dgvCourses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DateFormat = Nothing
        Me.dgvCourses.DecimalColumns = CType(resources.GetObject("dgvCourses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DecimalPlaces = 2
        Me.dgvCourses.GroupBrowse = False
        Me.dgvCourses.HiddenColumns = CType(resources.GetObject("dgvCourses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.Location = New System.Drawing.Point(2, 36)
        Me.dgvCourses.MoneyColumns = CType(resources.GetObject("dgvCourses.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.Name = "dgvCourses"
        Me.dgvCourses.Navigator = False
        Me.dgvCourses.NavigatorNode = Nothing
        Me.dgvCourses.PercentColumns = CType(resources.GetObject("dgvCourses.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.ReadOnly = True
        Me.dgvCourses.RowHeadersVisible = False
        Me.dgvCourses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourses.Size = New System.Drawing.Size(721, 374)
        Me.dgvCourses.TabIndex = 2
        Me.dgvCourses.TimeColumns = CType(resources.GetObject("dgvCourses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TimeFormat = Nothing
        Me.dgvCourses.WeekdayColumns = CType(resources.GetObject("dgvCourses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(21, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Selected Course Dates"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(2, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(802, 2)
        Me.Label3.TabIndex = 113
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnOK.Location = New System.Drawing.Point(645, 427)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 117
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(726, 427)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 116
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(2, 422)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(802, 2)
        Me.Label4.TabIndex = 115
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmClearCoursePreferences
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(808, 453)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.dgvCourses)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmClearCoursePreferences"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Clear Course Preferences"
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents dgvCourses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
End Class
