Partial Class frmFloorPlanDiagramEdit
  Inherits TELLERA.Common.BaseObjects.EditForm

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub
  Friend WithEvents tabDescription As System.Windows.Forms.TabPage
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents Label2 As TELLERA.Common.Controls.Label
  Friend WithEvents picImage As System.Windows.Forms.PictureBox
  Friend WithEvents opnImage As System.Windows.Forms.OpenFileDialog
  Friend WithEvents btnBrowse As TELLERA.Common.Controls.SearchButton
  Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
  Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
  Friend WithEvents tabIndicators As System.Windows.Forms.TabPage
  Friend WithEvents pikIndicators As TELLERA.Common.Controls.Picker
  Friend WithEvents txtDescription As System.Windows.Forms.TextBox

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFloorPlanDiagramEdit))
    Me.tabDescription = New System.Windows.Forms.TabPage()
    Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.lblBuilding = New TELLERA.Common.Controls.Label()
    Me.btnBrowse = New TELLERA.Common.Controls.SearchButton(Me.components)
    Me.picImage = New System.Windows.Forms.PictureBox()
    Me.Label2 = New TELLERA.Common.Controls.Label()
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.txtDescription = New System.Windows.Forms.TextBox()
    Me.opnImage = New System.Windows.Forms.OpenFileDialog()
    Me.tabIndicators = New System.Windows.Forms.TabPage()
    Me.pikIndicators = New TELLERA.Common.Controls.Picker()
    Me.tabItem.SuspendLayout()
    Me.tabDescription.SuspendLayout()
    CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabIndicators.SuspendLayout()
    Me.SuspendLayout()
    '
    'tabItem
    '
    Me.tabItem.Controls.Add(Me.tabDescription)
    Me.tabItem.Controls.Add(Me.tabIndicators)
    Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
    Me.tabItem.Size = New System.Drawing.Size(683, 393)
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(616, 409)
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(533, 409)
    '
    'hlpHelpProvider
    '
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    '
    'tabAudit
    '
    Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
    Me.tabAudit.Size = New System.Drawing.Size(378, 142)
    '
    'chkInactive
    '
    Me.chkInactive.Location = New System.Drawing.Point(8, 409)
    '
    'mnuCheckSpelling
    '
    Me.mnuCheckSpelling.Location = New System.Drawing.Point(461, 409)
    '
    'tabDescription
    '
    Me.tabDescription.Controls.Add(Me.cboBuilding)
    Me.tabDescription.Controls.Add(Me.lblBuilding)
    Me.tabDescription.Controls.Add(Me.btnBrowse)
    Me.tabDescription.Controls.Add(Me.picImage)
    Me.tabDescription.Controls.Add(Me.Label2)
    Me.tabDescription.Controls.Add(Me.Label1)
    Me.tabDescription.Controls.Add(Me.txtDescription)
    Me.tabDescription.Location = New System.Drawing.Point(4, 22)
    Me.tabDescription.Name = "tabDescription"
    Me.tabDescription.Size = New System.Drawing.Size(675, 367)
    Me.tabDescription.TabIndex = 2
    Me.tabDescription.Text = "Floor Plan Diagram"
    Me.tabDescription.UseVisualStyleBackColor = True
    '
    'cboBuilding
    '
    Me.cboBuilding.DisplayMember = "Description"
    Me.cboBuilding.FormattingEnabled = True
    Me.cboBuilding.InitialValueIsNothing = False
    Me.cboBuilding.Location = New System.Drawing.Point(125, 33)
    Me.cboBuilding.Name = "cboBuilding"
    Me.cboBuilding.PreventDropDown = False
    Me.cboBuilding.SelectNothingFlag = False
    Me.cboBuilding.Size = New System.Drawing.Size(230, 21)
    Me.cboBuilding.TabIndex = 1
    Me.cboBuilding.ValueMember = "ID"
    '
    'lblBuilding
    '
    Me.lblBuilding.AutoEllipsis = True
    Me.lblBuilding.HighlightBorder = False
    Me.lblBuilding.Location = New System.Drawing.Point(4, 31)
    Me.lblBuilding.Name = "lblBuilding"
    Me.lblBuilding.Size = New System.Drawing.Size(115, 23)
    Me.lblBuilding.TabIndex = 12
    Me.lblBuilding.Text = "Building:"
    Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnBrowse
    '
    Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnBrowse.ForeColor = System.Drawing.SystemColors.Control
    Me.btnBrowse.Image = CType(resources.GetObject("btnBrowse.Image"), System.Drawing.Image)
    Me.btnBrowse.Location = New System.Drawing.Point(638, 60)
    Me.btnBrowse.Name = "btnBrowse"
    Me.btnBrowse.Size = New System.Drawing.Size(24, 22)
    Me.btnBrowse.TabIndex = 2
    Me.btnBrowse.UseVisualStyleBackColor = True
    '
    'picImage
    '
    Me.picImage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.picImage.Location = New System.Drawing.Point(125, 60)
    Me.picImage.Name = "picImage"
    Me.picImage.Size = New System.Drawing.Size(507, 296)
    Me.picImage.TabIndex = 10
    Me.picImage.TabStop = False
    '
    'Label2
    '
    Me.Label2.AutoEllipsis = True
    Me.Label2.HighlightBorder = False
    Me.Label2.Location = New System.Drawing.Point(4, 57)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(88, 20)
    Me.Label2.TabIndex = 9
    Me.Label2.Text = "Image:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label1
    '
    Me.Label1.AutoEllipsis = True
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(4, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(88, 20)
    Me.Label1.TabIndex = 8
    Me.Label1.Text = "Description:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtDescription
    '
    Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDescription.Location = New System.Drawing.Point(125, 8)
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Size = New System.Drawing.Size(507, 20)
    Me.txtDescription.TabIndex = 0
    Me.txtDescription.Tag = "Description"
    '
    'opnImage
    '
    Me.opnImage.DefaultExt = "JPEG"
    Me.opnImage.Filter = "PNG files (*.png)|*.png|JPG Files (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|JPE Fi" &
    "les (*.jpe)|*.jpe|JFIF Files (*.jfif)|*.jfif|SVG files (*.svg)|*.svg"
    Me.opnImage.FilterIndex = 3
    Me.opnImage.RestoreDirectory = True
    Me.opnImage.Title = "Find Image"
    '
    'tabIndicators
    '
    Me.tabIndicators.Controls.Add(Me.pikIndicators)
    Me.tabIndicators.Location = New System.Drawing.Point(4, 22)
    Me.tabIndicators.Name = "tabIndicators"
    Me.tabIndicators.Size = New System.Drawing.Size(675, 367)
    Me.tabIndicators.TabIndex = 3
    Me.tabIndicators.Text = "Floor Plan Indicators"
    Me.tabIndicators.UseVisualStyleBackColor = True
    '
    'pikIndicators
    '
    Me.pikIndicators.AllowAddAll = True
    Me.pikIndicators.AllowRemoveAll = True
    Me.pikIndicators.AvailableColumnsVisible = CType(1, Short)
    Me.pikIndicators.AvailableIDColumn = -9999
    Me.pikIndicators.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikIndicators.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikIndicators.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikIndicators.FilterPreselected = "Selected = 2 AND Active <> 0"
    Me.pikIndicators.FilterSelected = "Selected = 1"
    Me.pikIndicators.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikIndicators.Items = Nothing
    Me.pikIndicators.Location = New System.Drawing.Point(0, 0)
    Me.pikIndicators.LockSelection = False
    Me.pikIndicators.Name = "pikIndicators"
    Me.pikIndicators.NonNumericIDColumn = False
    Me.pikIndicators.PreSelectedHeaderText = Nothing
    Me.pikIndicators.PreSelectedItemsSelectable = False
    Me.pikIndicators.SelectedColumnsVisible = CType(1, Short)
    Me.pikIndicators.SelectedHeaderText = "Selected"
    Me.pikIndicators.SelectedIDColumn = -9999
    Me.pikIndicators.SequenceSelectedItems = False
    Me.pikIndicators.ShowInactive = False
    Me.pikIndicators.Size = New System.Drawing.Size(675, 367)
    Me.pikIndicators.TabIndex = 0
    '
    'frmFloorPlanDiagramEdit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(699, 438)
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(410, 247)
    Me.Name = "frmFloorPlanDiagramEdit"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Floor Plan Diagram"
    Me.tabItem.ResumeLayout(False)
    Me.tabDescription.ResumeLayout(False)
    Me.tabDescription.PerformLayout()
    CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabIndicators.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
