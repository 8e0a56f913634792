<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuildingHoursBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuildingHoursBrowse))
		Me.calDate = New TELLERA.Common.Controls.CalendarDropDown()
		Me.lblDate = New TELLERA.Common.Controls.Label()
		Me.btnBack = New TELLERA.Common.Controls.Button()
		Me.btnForward = New TELLERA.Common.Controls.Button()
		Me.btnSelectAll = New TELLERA.Common.Controls.Button()
		Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
		Me.btnWizard = New TELLERA.Common.Controls.Button()
		Me.gbShow.SuspendLayout()
		Me.SuspendLayout()
		'
		'btnNew
		'
		Me.btnNew.Location = New System.Drawing.Point(444, 36)
		Me.btnNew.TabIndex = 2
		Me.btnNew.Text = "C&hange"
		'
		'btnEdit
		'
		Me.btnEdit.Location = New System.Drawing.Point(444, 61)
		Me.btnEdit.TabIndex = 3
		Me.btnEdit.Visible = False
		'
		'btnDelete
		'
		Me.btnDelete.Location = New System.Drawing.Point(444, 86)
		Me.btnDelete.TabIndex = 4
		Me.btnDelete.Visible = False
		'
		'dgvBrowse
		'
		Me.dgvBrowse.ColumnsVisible = 2
		Me.dgvBrowse.Location = New System.Drawing.Point(8, 36)
		Me.dgvBrowse.MultiSelect = True
		Me.dgvBrowse.Size = New System.Drawing.Size(428, 355)
		Me.dgvBrowse.TabIndex = 1
		'
		'gbShow
		'
		Me.gbShow.Location = New System.Drawing.Point(444, 184)
		Me.gbShow.TabIndex = 7
		'
		'imgBrowse
		'
		Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgBrowse.Images.SetKeyName(0, "")
		'
		'btnPrint
		'
		Me.btnPrint.Location = New System.Drawing.Point(444, 111)
		Me.btnPrint.TabIndex = 5
		'
		'btnClose
		'
		Me.btnClose.Location = New System.Drawing.Point(444, 368)
		Me.btnClose.TabIndex = 8
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = ""
		'
		'calDate
		'
		Me.calDate.BackColor = System.Drawing.SystemColors.Control
		Me.calDate.BuildingID = 0
		Me.calDate.DateFormat = Nothing
		Me.calDate.DateSelected = New Date(0L)
		Me.calDate.Location = New System.Drawing.Point(84, 8)
		Me.calDate.Name = "calDate"
		Me.calDate.Size = New System.Drawing.Size(100, 20)
		Me.calDate.TabIndex = 0
		'
		'lblDate
		'
		Me.lblDate.AutoSize = True
		Me.lblDate.Location = New System.Drawing.Point(8, 8)
		Me.lblDate.Name = "lblDate"
		Me.lblDate.Size = New System.Drawing.Size(33, 13)
		Me.lblDate.TabIndex = 8
		Me.lblDate.Text = "Date:"
		Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnBack
		'
		Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnBack.Location = New System.Drawing.Point(56, 8)
		Me.btnBack.Name = "btnBack"
		Me.btnBack.Size = New System.Drawing.Size(24, 20)
		Me.btnBack.TabIndex = 9
		Me.btnBack.TabStop = False
		Me.btnBack.Text = "<"
		'
		'btnForward
		'
		Me.btnForward.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnForward.Location = New System.Drawing.Point(188, 8)
		Me.btnForward.Name = "btnForward"
		Me.btnForward.Size = New System.Drawing.Size(24, 20)
		Me.btnForward.TabIndex = 10
		Me.btnForward.TabStop = False
		Me.btnForward.Text = ">"
		'
		'btnSelectAll
		'
		Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnSelectAll.Location = New System.Drawing.Point(444, 61)
		Me.btnSelectAll.Name = "btnSelectAll"
		Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
		Me.btnSelectAll.TabIndex = 3
		Me.btnSelectAll.Text = "&Select All"
		'
		'btnUnselectAll
		'
		Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnUnselectAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnUnselectAll.Location = New System.Drawing.Point(444, 86)
		Me.btnUnselectAll.Name = "btnUnselectAll"
		Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
		Me.btnUnselectAll.TabIndex = 4
		Me.btnUnselectAll.Text = "&Unselect All"
		'
		'btnWizard
		'
		Me.btnWizard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnWizard.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnWizard.Location = New System.Drawing.Point(444, 140)
		Me.btnWizard.Name = "btnWizard"
		Me.btnWizard.Size = New System.Drawing.Size(75, 23)
		Me.btnWizard.TabIndex = 6
		Me.btnWizard.Text = "&Wizard"
		'
		'frmBuildingHoursBrowse
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.ClientSize = New System.Drawing.Size(524, 398)
		Me.Controls.Add(Me.btnWizard)
		Me.Controls.Add(Me.btnUnselectAll)
		Me.Controls.Add(Me.btnSelectAll)
		Me.Controls.Add(Me.btnForward)
		Me.Controls.Add(Me.btnBack)
		Me.Controls.Add(Me.lblDate)
		Me.Controls.Add(Me.calDate)
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(532, 432)
		Me.Name = "frmBuildingHoursBrowse"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Building Hours"
		Me.Controls.SetChildIndex(Me.calDate, 0)
		Me.Controls.SetChildIndex(Me.lblDate, 0)
		Me.Controls.SetChildIndex(Me.btnBack, 0)
		Me.Controls.SetChildIndex(Me.gbShow, 0)
		Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
		Me.Controls.SetChildIndex(Me.btnPrint, 0)
		Me.Controls.SetChildIndex(Me.btnClose, 0)
		Me.Controls.SetChildIndex(Me.btnNew, 0)
		Me.Controls.SetChildIndex(Me.btnEdit, 0)
		Me.Controls.SetChildIndex(Me.btnDelete, 0)
		Me.Controls.SetChildIndex(Me.btnForward, 0)
		Me.Controls.SetChildIndex(Me.btnSelectAll, 0)
		Me.Controls.SetChildIndex(Me.btnUnselectAll, 0)
		Me.Controls.SetChildIndex(Me.btnWizard, 0)
		Me.gbShow.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents lblDate As Common.Controls.Label
    Friend WithEvents btnBack As Common.Controls.Button
    Friend WithEvents btnForward As Common.Controls.Button
	Friend WithEvents btnSelectAll As Common.Controls.Button
	Friend WithEvents btnUnselectAll As Common.Controls.Button
	Friend WithEvents btnWizard As Common.Controls.Button
End Class
