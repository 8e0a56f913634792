<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBillingReferenceBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Button3 As TELLERA.Common.Controls.Button
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNumber As System.Windows.Forms.MenuItem
    Friend WithEvents mnu100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu250 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu500 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu2500 As System.Windows.Forms.MenuItem
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBillingReferenceBrowse))
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.btnDisplay = New TELLERA.Common.Controls.Button()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.Button2 = New TELLERA.Common.Controls.Button()
        Me.Button3 = New TELLERA.Common.Controls.Button()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.ctxOptions = New System.Windows.Forms.ContextMenu()
        Me.mnuNumber = New System.Windows.Forms.MenuItem()
        Me.mnu100 = New System.Windows.Forms.MenuItem()
        Me.mnu250 = New System.Windows.Forms.MenuItem()
        Me.mnu500 = New System.Windows.Forms.MenuItem()
        Me.mnu1000 = New System.Windows.Forms.MenuItem()
        Me.mnu2500 = New System.Windows.Forms.MenuItem()
        Me.gbShow.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.mnuOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(272, 54)
        Me.btnNew.TabIndex = 3
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(272, 79)
        Me.btnEdit.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(272, 104)
        Me.btnDelete.TabIndex = 5
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(272, 129)
        Me.btnPrint.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 320)
        Me.btnClose.TabIndex = 8
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 191)
        Me.gbShow.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Find:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(48, 26)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(216, 20)
        Me.txtFilter.TabIndex = 0
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisplay.Location = New System.Drawing.Point(272, 26)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(56, 22)
        Me.btnDisplay.TabIndex = 1
        Me.btnDisplay.Text = "D&isplay"
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.mnuOptions)
        Me.pnlOptions.Controls.Add(Me.Label6)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(352, 24)
        Me.pnlOptions.TabIndex = 9
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Controls.Add(Me.Button1)
        Me.mnuOptions.Controls.Add(Me.Button2)
        Me.mnuOptions.Controls.Add(Me.Button3)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(302, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
        Me.mnuOptions.TabIndex = 70
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 52)
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(256, 301)
        Me.dgvBrowse.TabIndex = 2
        Me.dgvBrowse.IDColumn = 0
        Me.dgvBrowse.ColumnsVisible = 3
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "&Options"
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 20)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "&Options"
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 20)
        Me.Button3.TabIndex = 0
        Me.Button3.TabStop = False
        Me.Button3.Text = "&Options"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(-1, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(352, 2)
        Me.Label6.TabIndex = 69
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctxOptions
        '
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNumber})
        '
        'mnuNumber
        '
        Me.mnuNumber.Index = 0
        Me.mnuNumber.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu100, Me.mnu250, Me.mnu500, Me.mnu1000, Me.mnu2500})
        Me.mnuNumber.Text = "Number Of Records To Return"
        '
        'mnu100
        '
        Me.mnu100.Index = 0
        Me.mnu100.RadioCheck = True
        Me.mnu100.Text = "100"
        '
        'mnu250
        '
        Me.mnu250.Checked = True
        Me.mnu250.Index = 1
        Me.mnu250.RadioCheck = True
        Me.mnu250.Text = "250"
        '
        'mnu500
        '
        Me.mnu500.Index = 2
        Me.mnu500.RadioCheck = True
        Me.mnu500.Text = "500"
        '
        'mnu1000
        '
        Me.mnu1000.Index = 3
        Me.mnu1000.RadioCheck = True
        Me.mnu1000.Text = "1000"
        '
        'mnu2500
        '
        Me.mnu2500.Index = 4
        Me.mnu2500.RadioCheck = True
        Me.mnu2500.Text = "2500"
        '
        'frmBillingReferenceBrowse
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.Controls.Add(Me.pnlOptions)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDisplay)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(368, 384)
        Me.Name = "frmBillingReferenceBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Billing Reference"
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnDisplay, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtFilter, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.gbShow.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.mnuOptions.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
