<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResourceConfigurationWizard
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
		Me.pnlProperties = New System.Windows.Forms.Panel
		Me.chkExpressCheckout = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.pnlExpressCheckout = New System.Windows.Forms.Panel
		Me.rdoExpressCheckoutNo = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.rdoExpressCheckoutYes = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.chkMinQuantity = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.numMinQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.numServes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.chkServes = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.chkActive = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.pnlActive = New System.Windows.Forms.Panel
		Me.rdoActiveNo = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.rdoActiveYes = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.chkAvailableOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.pnlAvailableOnWeb = New System.Windows.Forms.Panel
		Me.rdoAvailableOnWebNo = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.rdoAvailableOnWebYes = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.cboAccount = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.chkAccount = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.pnlInternal = New System.Windows.Forms.Panel
		Me.rdoInternalNo = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.rdoInternalYes = New TELLERA.Common.Controls.RadioButton(Me.components)
		Me.chkInternal = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.lblRoomProperties = New TELLERA.Common.Controls.Label
		Me.Label3 = New TELLERA.Common.Controls.Label
		Me.cboGrouping = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.chkGrouping = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.pnlResources = New System.Windows.Forms.Panel
		Me.pikResources = New TELLERA.Common.Controls.Picker
		Me.btnCancel = New TELLERA.Common.Controls.Button
		Me.btnNext = New TELLERA.Common.Controls.Button
		Me.btnPrevious = New TELLERA.Common.Controls.Button
		Me.Label2 = New TELLERA.Common.Controls.Label
		Me.pnlProperties.SuspendLayout()
		Me.pnlExpressCheckout.SuspendLayout()
		Me.pnlActive.SuspendLayout()
		Me.pnlAvailableOnWeb.SuspendLayout()
		Me.pnlInternal.SuspendLayout()
		Me.pnlResources.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlProperties
		'
		Me.pnlProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.pnlProperties.Controls.Add(Me.chkExpressCheckout)
		Me.pnlProperties.Controls.Add(Me.pnlExpressCheckout)
		Me.pnlProperties.Controls.Add(Me.chkMinQuantity)
		Me.pnlProperties.Controls.Add(Me.numMinQuantity)
		Me.pnlProperties.Controls.Add(Me.numServes)
		Me.pnlProperties.Controls.Add(Me.chkServes)
		Me.pnlProperties.Controls.Add(Me.chkActive)
		Me.pnlProperties.Controls.Add(Me.pnlActive)
		Me.pnlProperties.Controls.Add(Me.chkAvailableOnWeb)
		Me.pnlProperties.Controls.Add(Me.pnlAvailableOnWeb)
		Me.pnlProperties.Controls.Add(Me.cboAccount)
		Me.pnlProperties.Controls.Add(Me.chkAccount)
		Me.pnlProperties.Controls.Add(Me.pnlInternal)
		Me.pnlProperties.Controls.Add(Me.chkInternal)
		Me.pnlProperties.Controls.Add(Me.lblRoomProperties)
		Me.pnlProperties.Controls.Add(Me.Label3)
		Me.pnlProperties.Controls.Add(Me.cboGrouping)
		Me.pnlProperties.Controls.Add(Me.chkGrouping)
		Me.pnlProperties.Location = New System.Drawing.Point(2, 2)
		Me.pnlProperties.Name = "pnlProperties"
		Me.pnlProperties.Size = New System.Drawing.Size(766, 562)
		Me.pnlProperties.TabIndex = 0
		'
		'chkExpressCheckout
		'
		Me.chkExpressCheckout.AutoSize = True
		Me.chkExpressCheckout.Enabled = False
		Me.chkExpressCheckout.Location = New System.Drawing.Point(10, 189)
		Me.chkExpressCheckout.Name = "chkExpressCheckout"
		Me.chkExpressCheckout.Size = New System.Drawing.Size(134, 17)
		Me.chkExpressCheckout.TabIndex = 12
		Me.chkExpressCheckout.Text = "Available At Checkout:"
		Me.chkExpressCheckout.UseVisualStyleBackColor = True
		'
		'pnlExpressCheckout
		'
		Me.pnlExpressCheckout.Controls.Add(Me.rdoExpressCheckoutNo)
		Me.pnlExpressCheckout.Controls.Add(Me.rdoExpressCheckoutYes)
		Me.pnlExpressCheckout.Enabled = False
		Me.pnlExpressCheckout.Location = New System.Drawing.Point(148, 187)
		Me.pnlExpressCheckout.Name = "pnlExpressCheckout"
		Me.pnlExpressCheckout.Size = New System.Drawing.Size(209, 23)
		Me.pnlExpressCheckout.TabIndex = 13
		'
		'rdoExpressCheckoutNo
		'
		Me.rdoExpressCheckoutNo.AutoSize = True
		Me.rdoExpressCheckoutNo.Location = New System.Drawing.Point(52, 1)
		Me.rdoExpressCheckoutNo.Name = "rdoExpressCheckoutNo"
		Me.rdoExpressCheckoutNo.Size = New System.Drawing.Size(39, 17)
		Me.rdoExpressCheckoutNo.TabIndex = 1
		Me.rdoExpressCheckoutNo.Text = "No"
		Me.rdoExpressCheckoutNo.UseVisualStyleBackColor = True
		'
		'rdoExpressCheckoutYes
		'
		Me.rdoExpressCheckoutYes.AutoSize = True
		Me.rdoExpressCheckoutYes.Checked = True
		Me.rdoExpressCheckoutYes.Location = New System.Drawing.Point(3, 1)
		Me.rdoExpressCheckoutYes.Name = "rdoExpressCheckoutYes"
		Me.rdoExpressCheckoutYes.Size = New System.Drawing.Size(43, 17)
		Me.rdoExpressCheckoutYes.TabIndex = 0
		Me.rdoExpressCheckoutYes.TabStop = True
		Me.rdoExpressCheckoutYes.Text = "Yes"
		Me.rdoExpressCheckoutYes.UseVisualStyleBackColor = True
		'
		'chkMinQuantity
		'
		Me.chkMinQuantity.AutoSize = True
		Me.chkMinQuantity.Location = New System.Drawing.Point(10, 111)
		Me.chkMinQuantity.Name = "chkMinQuantity"
		Me.chkMinQuantity.Size = New System.Drawing.Size(91, 17)
		Me.chkMinQuantity.TabIndex = 6
		Me.chkMinQuantity.Text = "Min. Quantity:"
		Me.chkMinQuantity.UseVisualStyleBackColor = True
		'
		'numMinQuantity
		'
		Me.numMinQuantity.DecimalPlaces = 2
		Me.numMinQuantity.DefaultValue = 0
		Me.numMinQuantity.Enabled = False
		Me.numMinQuantity.Location = New System.Drawing.Point(148, 109)
		Me.numMinQuantity.MaximumValue = 999999
		Me.numMinQuantity.MinimumValue = 0
		Me.numMinQuantity.Name = "numMinQuantity"
		Me.numMinQuantity.Nullable = False
		Me.numMinQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
		Me.numMinQuantity.Size = New System.Drawing.Size(68, 20)
		Me.numMinQuantity.TabIndex = 7
		Me.numMinQuantity.Tag = "MinQuantity"
		Me.numMinQuantity.Text = "0"
		Me.numMinQuantity.Value = 0
		'
		'numServes
		'
		Me.numServes.DecimalPlaces = 2
		Me.numServes.DefaultValue = 0
		Me.numServes.Enabled = False
		Me.numServes.Location = New System.Drawing.Point(148, 83)
		Me.numServes.MaximumValue = 999999
		Me.numServes.MinimumValue = 0
		Me.numServes.Name = "numServes"
		Me.numServes.Nullable = False
		Me.numServes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
		Me.numServes.Size = New System.Drawing.Size(68, 20)
		Me.numServes.TabIndex = 5
		Me.numServes.Tag = "Serves"
		Me.numServes.Text = "0"
		Me.numServes.Value = 0
		'
		'chkServes
		'
		Me.chkServes.AutoSize = True
		Me.chkServes.Location = New System.Drawing.Point(10, 85)
		Me.chkServes.Name = "chkServes"
		Me.chkServes.Size = New System.Drawing.Size(62, 17)
		Me.chkServes.TabIndex = 4
		Me.chkServes.Text = "Serves:"
		Me.chkServes.UseVisualStyleBackColor = True
		'
		'chkActive
		'
		Me.chkActive.AutoSize = True
		Me.chkActive.Location = New System.Drawing.Point(10, 215)
		Me.chkActive.Name = "chkActive"
		Me.chkActive.Size = New System.Drawing.Size(59, 17)
		Me.chkActive.TabIndex = 14
		Me.chkActive.Text = "Active:"
		Me.chkActive.UseVisualStyleBackColor = True
		'
		'pnlActive
		'
		Me.pnlActive.Controls.Add(Me.rdoActiveNo)
		Me.pnlActive.Controls.Add(Me.rdoActiveYes)
		Me.pnlActive.Enabled = False
		Me.pnlActive.Location = New System.Drawing.Point(148, 213)
		Me.pnlActive.Name = "pnlActive"
		Me.pnlActive.Size = New System.Drawing.Size(209, 23)
		Me.pnlActive.TabIndex = 15
		'
		'rdoActiveNo
		'
		Me.rdoActiveNo.AutoSize = True
		Me.rdoActiveNo.Location = New System.Drawing.Point(52, 1)
		Me.rdoActiveNo.Name = "rdoActiveNo"
		Me.rdoActiveNo.Size = New System.Drawing.Size(39, 17)
		Me.rdoActiveNo.TabIndex = 1
		Me.rdoActiveNo.Text = "No"
		Me.rdoActiveNo.UseVisualStyleBackColor = True
		'
		'rdoActiveYes
		'
		Me.rdoActiveYes.AutoSize = True
		Me.rdoActiveYes.Checked = True
		Me.rdoActiveYes.Location = New System.Drawing.Point(3, 1)
		Me.rdoActiveYes.Name = "rdoActiveYes"
		Me.rdoActiveYes.Size = New System.Drawing.Size(43, 17)
		Me.rdoActiveYes.TabIndex = 0
		Me.rdoActiveYes.TabStop = True
		Me.rdoActiveYes.Text = "Yes"
		Me.rdoActiveYes.UseVisualStyleBackColor = True
		'
		'chkAvailableOnWeb
		'
		Me.chkAvailableOnWeb.AutoSize = True
		Me.chkAvailableOnWeb.Location = New System.Drawing.Point(10, 163)
		Me.chkAvailableOnWeb.Name = "chkAvailableOnWeb"
		Me.chkAvailableOnWeb.Size = New System.Drawing.Size(161, 17)
		Me.chkAvailableOnWeb.TabIndex = 10
		Me.chkAvailableOnWeb.Text = "Available to Everyday Users:"
		Me.chkAvailableOnWeb.UseVisualStyleBackColor = True
		'
		'pnlAvailableOnWeb
		'
		Me.pnlAvailableOnWeb.Controls.Add(Me.rdoAvailableOnWebNo)
		Me.pnlAvailableOnWeb.Controls.Add(Me.rdoAvailableOnWebYes)
		Me.pnlAvailableOnWeb.Enabled = False
		Me.pnlAvailableOnWeb.Location = New System.Drawing.Point(148, 161)
		Me.pnlAvailableOnWeb.Name = "pnlAvailableOnWeb"
		Me.pnlAvailableOnWeb.Size = New System.Drawing.Size(209, 23)
		Me.pnlAvailableOnWeb.TabIndex = 11
		'
		'rdoAvailableOnWebNo
		'
		Me.rdoAvailableOnWebNo.AutoSize = True
		Me.rdoAvailableOnWebNo.Location = New System.Drawing.Point(75, 1)
		Me.rdoAvailableOnWebNo.Name = "rdoAvailableOnWebNo"
		Me.rdoAvailableOnWebNo.Size = New System.Drawing.Size(39, 17)
		Me.rdoAvailableOnWebNo.TabIndex = 1
		Me.rdoAvailableOnWebNo.Text = "No"
		Me.rdoAvailableOnWebNo.UseVisualStyleBackColor = True
		'
		'rdoAvailableOnWebYes
		'
		Me.rdoAvailableOnWebYes.AutoSize = True
		Me.rdoAvailableOnWebYes.Checked = True
		Me.rdoAvailableOnWebYes.Location = New System.Drawing.Point(25, 1)
		Me.rdoAvailableOnWebYes.Name = "rdoAvailableOnWebYes"
		Me.rdoAvailableOnWebYes.Size = New System.Drawing.Size(43, 17)
		Me.rdoAvailableOnWebYes.TabIndex = 0
		Me.rdoAvailableOnWebYes.TabStop = True
		Me.rdoAvailableOnWebYes.Text = "Yes"
		Me.rdoAvailableOnWebYes.UseVisualStyleBackColor = True
		'
		'cboAccount
		'
		Me.cboAccount.DisplayMember = "Description"
		Me.cboAccount.Enabled = False
		Me.cboAccount.FormattingEnabled = True
		Me.cboAccount.InitialValueIsNothing = False
		Me.cboAccount.Location = New System.Drawing.Point(148, 56)
		Me.cboAccount.Name = "cboAccount"
		Me.cboAccount.PreventDropDown = False
		Me.cboAccount.SelectNothingFlag = False
		Me.cboAccount.Size = New System.Drawing.Size(209, 21)
		Me.cboAccount.TabIndex = 3
		Me.cboAccount.ValueMember = "ID"
		'
		'chkAccount
		'
		Me.chkAccount.AutoSize = True
		Me.chkAccount.Location = New System.Drawing.Point(10, 58)
		Me.chkAccount.Name = "chkAccount"
		Me.chkAccount.Size = New System.Drawing.Size(69, 17)
		Me.chkAccount.TabIndex = 2
		Me.chkAccount.Text = "Account:"
		Me.chkAccount.UseVisualStyleBackColor = True
		'
		'pnlInternal
		'
		Me.pnlInternal.Controls.Add(Me.rdoInternalNo)
		Me.pnlInternal.Controls.Add(Me.rdoInternalYes)
		Me.pnlInternal.Enabled = False
		Me.pnlInternal.Location = New System.Drawing.Point(148, 135)
		Me.pnlInternal.Name = "pnlInternal"
		Me.pnlInternal.Size = New System.Drawing.Size(209, 23)
		Me.pnlInternal.TabIndex = 9
		'
		'rdoInternalNo
		'
		Me.rdoInternalNo.AutoSize = True
		Me.rdoInternalNo.Location = New System.Drawing.Point(52, 1)
		Me.rdoInternalNo.Name = "rdoInternalNo"
		Me.rdoInternalNo.Size = New System.Drawing.Size(39, 17)
		Me.rdoInternalNo.TabIndex = 1
		Me.rdoInternalNo.Text = "No"
		Me.rdoInternalNo.UseVisualStyleBackColor = True
		'
		'rdoInternalYes
		'
		Me.rdoInternalYes.AutoSize = True
		Me.rdoInternalYes.Checked = True
		Me.rdoInternalYes.Location = New System.Drawing.Point(3, 1)
		Me.rdoInternalYes.Name = "rdoInternalYes"
		Me.rdoInternalYes.Size = New System.Drawing.Size(43, 17)
		Me.rdoInternalYes.TabIndex = 0
		Me.rdoInternalYes.TabStop = True
		Me.rdoInternalYes.Text = "Yes"
		Me.rdoInternalYes.UseVisualStyleBackColor = True
		'
		'chkInternal
		'
		Me.chkInternal.AutoSize = True
		Me.chkInternal.Location = New System.Drawing.Point(10, 137)
		Me.chkInternal.Name = "chkInternal"
		Me.chkInternal.Size = New System.Drawing.Size(64, 17)
		Me.chkInternal.TabIndex = 8
		Me.chkInternal.Text = "Internal:"
		Me.chkInternal.UseVisualStyleBackColor = True
		'
		'lblRoomProperties
		'
		Me.lblRoomProperties.AutoEllipsis = True
		Me.lblRoomProperties.AutoSize = True
		Me.lblRoomProperties.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lblRoomProperties.HighlightBorder = False
		Me.lblRoomProperties.Location = New System.Drawing.Point(22, 6)
		Me.lblRoomProperties.Name = "lblRoomProperties"
		Me.lblRoomProperties.Size = New System.Drawing.Size(103, 13)
		Me.lblRoomProperties.TabIndex = 116
		Me.lblRoomProperties.Text = "Resource Properties"
		Me.lblRoomProperties.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label3
		'
		Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label3.AutoEllipsis = True
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3.HighlightBorder = False
		Me.Label3.Location = New System.Drawing.Point(3, 12)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(761, 2)
		Me.Label3.TabIndex = 115
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboGrouping
		'
		Me.cboGrouping.DisplayMember = "Description"
		Me.cboGrouping.Enabled = False
		Me.cboGrouping.FormattingEnabled = True
		Me.cboGrouping.InitialValueIsNothing = False
		Me.cboGrouping.Location = New System.Drawing.Point(148, 29)
		Me.cboGrouping.Name = "cboGrouping"
		Me.cboGrouping.PreventDropDown = False
		Me.cboGrouping.SelectNothingFlag = False
		Me.cboGrouping.Size = New System.Drawing.Size(209, 21)
		Me.cboGrouping.TabIndex = 1
		Me.cboGrouping.ValueMember = "ID"
		'
		'chkGrouping
		'
		Me.chkGrouping.AutoEllipsis = True
		Me.chkGrouping.Location = New System.Drawing.Point(10, 31)
		Me.chkGrouping.Name = "chkGrouping"
		Me.chkGrouping.Size = New System.Drawing.Size(132, 17)
		Me.chkGrouping.TabIndex = 0
		Me.chkGrouping.Text = "Grouping:"
		Me.chkGrouping.UseVisualStyleBackColor = True
		'
		'pnlResources
		'
		Me.pnlResources.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.pnlResources.Controls.Add(Me.pikResources)
		Me.pnlResources.Location = New System.Drawing.Point(2, 2)
		Me.pnlResources.Name = "pnlResources"
		Me.pnlResources.Size = New System.Drawing.Size(766, 562)
		Me.pnlResources.TabIndex = 1
		Me.pnlResources.Visible = False
		'
		'pikResources
		'
		Me.pikResources.AllowAddAll = True
		Me.pikResources.AllowRemoveAll = True
		Me.pikResources.AvailableColumnsVisible = 2
		Me.pikResources.AvailableIDColumn = -9999
		Me.pikResources.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pikResources.FilterAddAll = "Selected <> 2"
		Me.pikResources.FilterAvailable = "Selected = 0"
		Me.pikResources.FilterPreselected = "Selected = 2 AND Active <> 0"
		Me.pikResources.FilterRemoveAll = "Selected <> 2"
		Me.pikResources.FilterSelected = "Selected = 1"
		Me.pikResources.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
		Me.pikResources.Items = Nothing
		Me.pikResources.Location = New System.Drawing.Point(0, 0)
		Me.pikResources.LockSelection = False
		Me.pikResources.Name = "pikResources"
		Me.pikResources.NonNumericIDColumn = False
		Me.pikResources.PreSelectedHeaderText = Nothing
		Me.pikResources.PreSelectedItemsSelectable = False
		Me.pikResources.PreSelectedItemsUnselectableOnly = False
		Me.pikResources.RoomFeatures = False
		Me.pikResources.SelectedColumnsVisible = 2
		Me.pikResources.SelectedHeaderText = "Selected"
		Me.pikResources.SelectedIDColumn = -9999
		Me.pikResources.SequenceSelectedItems = False
		Me.pikResources.ShowInactive = True
		Me.pikResources.Size = New System.Drawing.Size(766, 562)
		Me.pikResources.TabIndex = 1
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.AutoEllipsis = True
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(2, 570)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 2
		Me.btnCancel.Text = "&Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'btnNext
		'
		Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnNext.AutoEllipsis = True
		Me.btnNext.Enabled = False
		Me.btnNext.Location = New System.Drawing.Point(693, 570)
		Me.btnNext.Name = "btnNext"
		Me.btnNext.Size = New System.Drawing.Size(75, 23)
		Me.btnNext.TabIndex = 3
		Me.btnNext.Text = "&Next >"
		Me.btnNext.UseVisualStyleBackColor = True
		'
		'btnPrevious
		'
		Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnPrevious.AutoEllipsis = True
		Me.btnPrevious.Location = New System.Drawing.Point(612, 570)
		Me.btnPrevious.Name = "btnPrevious"
		Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
		Me.btnPrevious.TabIndex = 4
		Me.btnPrevious.Text = "< &Previous"
		Me.btnPrevious.UseVisualStyleBackColor = True
		Me.btnPrevious.Visible = False
		'
		'Label2
		'
		Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label2.AutoEllipsis = True
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.HighlightBorder = False
		Me.Label2.Location = New System.Drawing.Point(4, 565)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(761, 2)
		Me.Label2.TabIndex = 116
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmResourceConfigurationWizard
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(770, 595)
		Me.Controls.Add(Me.pnlResources)
		Me.Controls.Add(Me.pnlProperties)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.btnPrevious)
		Me.Controls.Add(Me.btnNext)
		Me.Controls.Add(Me.btnCancel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(786, 633)
		Me.Name = "frmResourceConfigurationWizard"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Resource Configuration Wizard"
		Me.pnlProperties.ResumeLayout(False)
		Me.pnlProperties.PerformLayout()
		Me.pnlExpressCheckout.ResumeLayout(False)
		Me.pnlExpressCheckout.PerformLayout()
		Me.pnlActive.ResumeLayout(False)
		Me.pnlActive.PerformLayout()
		Me.pnlAvailableOnWeb.ResumeLayout(False)
		Me.pnlAvailableOnWeb.PerformLayout()
		Me.pnlInternal.ResumeLayout(False)
		Me.pnlInternal.PerformLayout()
		Me.pnlResources.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents pnlProperties As System.Windows.Forms.Panel
	Friend WithEvents pnlResources As System.Windows.Forms.Panel
	Friend WithEvents cboGrouping As TELLERA.Common.Controls.ComboBox
	Friend WithEvents chkGrouping As TELLERA.Common.Controls.CheckBox
	Friend WithEvents lblRoomProperties As TELLERA.Common.Controls.Label
	Friend WithEvents Label3 As TELLERA.Common.Controls.Label
	Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
	Friend WithEvents btnNext As TELLERA.Common.Controls.Button
	Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
	Friend WithEvents Label2 As TELLERA.Common.Controls.Label
	Friend WithEvents chkAvailableOnWeb As TELLERA.Common.Controls.CheckBox
	Friend WithEvents chkInternal As TELLERA.Common.Controls.CheckBox
	Friend WithEvents pnlInternal As System.Windows.Forms.Panel
	Friend WithEvents rdoInternalNo As TELLERA.Common.Controls.RadioButton
	Friend WithEvents rdoInternalYes As TELLERA.Common.Controls.RadioButton
	Friend WithEvents pnlAvailableOnWeb As System.Windows.Forms.Panel
	Friend WithEvents rdoAvailableOnWebNo As TELLERA.Common.Controls.RadioButton
	Friend WithEvents rdoAvailableOnWebYes As TELLERA.Common.Controls.RadioButton
	Friend WithEvents cboAccount As TELLERA.Common.Controls.ComboBox
	Friend WithEvents chkAccount As TELLERA.Common.Controls.CheckBox
	Friend WithEvents chkActive As TELLERA.Common.Controls.CheckBox
	Friend WithEvents pnlActive As System.Windows.Forms.Panel
	Friend WithEvents rdoActiveNo As TELLERA.Common.Controls.RadioButton
	Friend WithEvents rdoActiveYes As TELLERA.Common.Controls.RadioButton
	Friend WithEvents chkServes As TELLERA.Common.Controls.CheckBox
	Friend WithEvents numServes As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents chkMinQuantity As TELLERA.Common.Controls.CheckBox
	Friend WithEvents numMinQuantity As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents chkExpressCheckout As TELLERA.Common.Controls.CheckBox
	Friend WithEvents pnlExpressCheckout As System.Windows.Forms.Panel
	Friend WithEvents rdoExpressCheckoutNo As TELLERA.Common.Controls.RadioButton
	Friend WithEvents rdoExpressCheckoutYes As TELLERA.Common.Controls.RadioButton
	Friend WithEvents pikResources As TELLERA.Common.Controls.Picker
End Class
