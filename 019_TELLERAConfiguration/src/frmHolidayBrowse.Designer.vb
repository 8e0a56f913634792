Partial Class frmHolidayBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents chkOld As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnWizard As TELLERA.Common.Controls.Button
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnBuildingHours As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHolidayBrowse))
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.chkOld = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnBuildingHours = New TELLERA.Common.Controls.Button()
        Me.btnWizard = New TELLERA.Common.Controls.Button()
        Me.ctxPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbShow.SuspendLayout()
        Me.ctxPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 3
        Me.dgvBrowse.DateColumns.Add(0)
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 40)
        Me.dgvBrowse.MultiSelect = True
        Me.dgvBrowse.Size = New System.Drawing.Size(364, 303)
        Me.dgvBrowse.TabIndex = 1
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(380, 8)
        Me.btnNew.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(380, 33)
        Me.btnEdit.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(380, 58)
        Me.btnDelete.TabIndex = 4
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(380, 83)
        Me.btnPrint.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(380, 325)
        Me.btnClose.TabIndex = 9
        '
        'chkActive
        '
        Me.chkActive.Visible = False
        '
        'gbShow
        '
        Me.gbShow.Controls.Add(Me.chkOld)
        Me.gbShow.Location = New System.Drawing.Point(380, 219)
        Me.gbShow.TabIndex = 8
        Me.gbShow.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.gbShow.Controls.SetChildIndex(Me.chkActive, 0)
        Me.gbShow.Controls.SetChildIndex(Me.chkOld, 0)
        '
        'chkInactive
        '
        Me.chkInactive.Visible = False
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(80, 8)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(208, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(8, 8)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(72, 20)
        Me.lblBuilding.TabIndex = 18
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkOld
        '
        Me.chkOld.AutoEllipsis = True
        Me.chkOld.Checked = True
        Me.chkOld.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOld.Location = New System.Drawing.Point(4, 19)
        Me.chkOld.Name = "chkOld"
        Me.chkOld.Size = New System.Drawing.Size(64, 24)
        Me.chkOld.TabIndex = 3
        Me.chkOld.Text = "Old"
        '
        'btnBuildingHours
        '
        Me.btnBuildingHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuildingHours.AutoEllipsis = True
        Me.btnBuildingHours.Location = New System.Drawing.Point(380, 174)
        Me.btnBuildingHours.Name = "btnBuildingHours"
        Me.btnBuildingHours.Size = New System.Drawing.Size(75, 23)
        Me.btnBuildingHours.TabIndex = 7
        Me.btnBuildingHours.Text = "&Hours"
        '
        'btnWizard
        '
        Me.btnWizard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWizard.AutoEllipsis = True
        Me.btnWizard.Location = New System.Drawing.Point(380, 145)
        Me.btnWizard.Name = "btnWizard"
        Me.btnWizard.Size = New System.Drawing.Size(75, 23)
        Me.btnWizard.TabIndex = 6
        Me.btnWizard.Text = "&Wizard"
        '
        'ctxPrint
        '
        Me.ctxPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.ImportFormatToolStripMenuItem})
        Me.ctxPrint.Name = "ctxPrint"
        Me.ctxPrint.Size = New System.Drawing.Size(152, 48)
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'ImportFormatToolStripMenuItem
        '
        Me.ImportFormatToolStripMenuItem.Name = "ImportFormatToolStripMenuItem"
        Me.ImportFormatToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ImportFormatToolStripMenuItem.Text = "Import Format"
        '
        'frmHolidayBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(460, 355)
        Me.Controls.Add(Me.btnWizard)
        Me.Controls.Add(Me.btnBuildingHours)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.lblBuilding)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(468, 384)
        Me.Name = "frmHolidayBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Special Dates"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.lblBuilding, 0)
        Me.Controls.SetChildIndex(Me.cboBuilding, 0)
        Me.Controls.SetChildIndex(Me.btnBuildingHours, 0)
        Me.Controls.SetChildIndex(Me.btnWizard, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ctxPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
