<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstructorBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInstructorBrowse))
        Me.txtFilter = New System.Windows.Forms.TextBox
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnDisplay = New TELLERA.Common.Controls.Button
        Me.chkImportantOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnSetInactive = New TELLERA.Common.Controls.Button
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 32)
        Me.dgvBrowse.TabIndex = 2
        Me.dgvBrowse.ColumnsVisible = 2
        Me.dgvBrowse.MultiSelect = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(425, 8)
        Me.btnNew.TabIndex = 3
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(425, 33)
        Me.btnEdit.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(425, 58)
        Me.btnDelete.TabIndex = 5
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(425, 83)
        Me.btnPrint.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(425, 330)
        Me.btnClose.TabIndex = 8
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(425, 148)
        Me.gbShow.TabIndex = 8
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(46, 7)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(216, 20)
        Me.txtFilter.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(6, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Find:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisplay.Location = New System.Drawing.Point(270, 7)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(56, 22)
        Me.btnDisplay.TabIndex = 1
        Me.btnDisplay.Text = "D&isplay"
        '
        'chkImportantOnly
        '
        Me.chkImportantOnly.AutoSize = True
        Me.chkImportantOnly.Location = New System.Drawing.Point(342, 10)
        Me.chkImportantOnly.Name = "chkImportantOnly"
        Me.chkImportantOnly.Size = New System.Drawing.Size(128, 17)
        Me.chkImportantOnly.TabIndex = 2
        Me.chkImportantOnly.Text = "High Importance Only"
        Me.chkImportantOnly.UseVisualStyleBackColor = True
        '
        'btnSetInactive
        '
        Me.btnSetInactive.AutoEllipsis = True
        Me.btnSetInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetInactive.Location = New System.Drawing.Point(425, 108)
        Me.btnSetInactive.Name = "btnSetActive"
        Me.btnSetInactive.Size = New System.Drawing.Size(75, 23)
        Me.btnSetInactive.TabIndex = 7
        Me.btnSetInactive.Text = "Set Inac&tive"
        Me.btnSetInactive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'frmInstructorBrowse
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(505, 357)
        Me.Controls.Add(Me.btnSetInactive)
        Me.Controls.Add(Me.chkImportantOnly)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDisplay)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(521, 393)
        Me.Name = "frmInstructorBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Instructors"
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnDisplay, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtFilter, 0)
        Me.Controls.SetChildIndex(Me.chkImportantOnly, 0)
        Me.Controls.SetChildIndex(Me.btnSetInactive, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents chkImportantOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnSetInactive As TELLERA.Common.Controls.Button
End Class
