<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCurrencyConfigurationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlCurrency = New System.Windows.Forms.Panel
        Me.cboCurrency = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.pnlBuildings = New System.Windows.Forms.Panel
        Me.pikBuildings = New TELLERA.Common.Controls.Picker
        Me.lblBuildings = New TELLERA.Common.Controls.Label
        Me.pnlCategories = New System.Windows.Forms.Panel
        Me.pikCategories = New TELLERA.Common.Controls.Picker
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.pnlCalculations = New System.Windows.Forms.Panel
        Me.pikCalculations = New TELLERA.Common.Controls.Picker
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.pnlCurrency.SuspendLayout()
        Me.pnlBuildings.SuspendLayout()
        Me.pnlCategories.SuspendLayout()
        Me.pnlCalculations.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCurrency
        '
        Me.pnlCurrency.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCurrency.Controls.Add(Me.cboCurrency)
        Me.pnlCurrency.Controls.Add(Me.Label1)
        Me.pnlCurrency.Location = New System.Drawing.Point(5, 3)
        Me.pnlCurrency.Name = "pnlCurrency"
        Me.pnlCurrency.Size = New System.Drawing.Size(634, 394)
        Me.pnlCurrency.TabIndex = 0
        '
        'cboCurrency
        '
        Me.cboCurrency.DisplayMember = "Description"
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.InitialValueIsNothing = False
        Me.cboCurrency.Location = New System.Drawing.Point(85, 3)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.PreventDropDown = False
        Me.cboCurrency.SelectNothingFlag = False
        Me.cboCurrency.Size = New System.Drawing.Size(188, 21)
        Me.cboCurrency.TabIndex = 1
        Me.cboCurrency.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(7, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Currency:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(5, 403)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(564, 403)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Enabled = False
        Me.btnPrevious.Location = New System.Drawing.Point(483, 403)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'pnlBuildings
        '
        Me.pnlBuildings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBuildings.Controls.Add(Me.pikBuildings)
        Me.pnlBuildings.Controls.Add(Me.lblBuildings)
        Me.pnlBuildings.Location = New System.Drawing.Point(5, 3)
        Me.pnlBuildings.Name = "pnlBuildings"
        Me.pnlBuildings.Size = New System.Drawing.Size(634, 394)
        Me.pnlBuildings.TabIndex = 4
        Me.pnlBuildings.Visible = False
        '
        'pikBuildings
        '
        Me.pikBuildings.AllowAddAll = True
        Me.pikBuildings.AllowRemoveAll = True
        Me.pikBuildings.AvailableColumnsVisible = 1
        Me.pikBuildings.AvailableIDColumn = -9999
        Me.pikBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikBuildings.FilterAddAll = "Selected <> 2 AND ID > 0"
        Me.pikBuildings.FilterAvailable = "Selected = 0 AND ID > 0"
        Me.pikBuildings.FilterPreselected = "Selected = 2"
        Me.pikBuildings.FilterRemoveAll = "Selected <> 2"
        Me.pikBuildings.FilterSelected = "Selected = 1"
        Me.pikBuildings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.NotSet
        Me.pikBuildings.Items = Nothing
        Me.pikBuildings.Location = New System.Drawing.Point(0, 23)
        Me.pikBuildings.LockSelection = False
        Me.pikBuildings.Name = "pikBuildings"
        Me.pikBuildings.NonNumericIDColumn = False
        Me.pikBuildings.PreSelectedHeaderText = Nothing
        Me.pikBuildings.PreSelectedItemsSelectable = False
        Me.pikBuildings.PreSelectedItemsUnselectableOnly = False
        Me.pikBuildings.RoomFeatures = False
        Me.pikBuildings.SelectedColumnsVisible = 1
        Me.pikBuildings.SelectedHeaderText = "Selected"
        Me.pikBuildings.SelectedIDColumn = -9999
        Me.pikBuildings.SequenceSelectedItems = False
        Me.pikBuildings.ShowInactive = False
        Me.pikBuildings.Size = New System.Drawing.Size(634, 371)
        Me.pikBuildings.TabIndex = 0
        '
        'lblBuildings
        '
        Me.lblBuildings.AutoEllipsis = True
        Me.lblBuildings.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBuildings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBuildings.HighlightBorder = False
        Me.lblBuildings.Location = New System.Drawing.Point(0, 0)
        Me.lblBuildings.Name = "lblBuildings"
        Me.lblBuildings.Size = New System.Drawing.Size(634, 23)
        Me.lblBuildings.TabIndex = 1
        Me.lblBuildings.Text = "Buildings"
        Me.lblBuildings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCategories
        '
        Me.pnlCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCategories.Controls.Add(Me.pikCategories)
        Me.pnlCategories.Controls.Add(Me.Label2)
        Me.pnlCategories.Location = New System.Drawing.Point(5, 3)
        Me.pnlCategories.Name = "pnlCategories"
        Me.pnlCategories.Size = New System.Drawing.Size(634, 394)
        Me.pnlCategories.TabIndex = 5
        Me.pnlCategories.Visible = False
        '
        'pikCategories
        '
        Me.pikCategories.AllowAddAll = True
        Me.pikCategories.AllowRemoveAll = True
        Me.pikCategories.AvailableColumnsVisible = 1
        Me.pikCategories.AvailableIDColumn = 3
        Me.pikCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCategories.FilterAddAll = "Selected <> 2 AND Active <> 0 AND ID > 0 AND ResourceCategoryTypeCode IN ('CAT'," & _
            "'RSO','RES')"
        Me.pikCategories.FilterAvailable = "Selected = 0 AND Active <> 0 AND ID > 0 AND ResourceCategoryTypeCode IN ('CAT'," & _
            "'RSO','RES')"
        Me.pikCategories.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCategories.FilterRemoveAll = "Selected <> 2"
        Me.pikCategories.FilterSelected = "Selected = 1"
        Me.pikCategories.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.NotSet
        Me.pikCategories.Items = Nothing
        Me.pikCategories.Location = New System.Drawing.Point(0, 23)
        Me.pikCategories.LockSelection = False
        Me.pikCategories.Name = "pikCategories"
        Me.pikCategories.NonNumericIDColumn = False
        Me.pikCategories.PreSelectedHeaderText = Nothing
        Me.pikCategories.PreSelectedItemsSelectable = False
        Me.pikCategories.PreSelectedItemsUnselectableOnly = False
        Me.pikCategories.RoomFeatures = False
        Me.pikCategories.SelectedColumnsVisible = 1
        Me.pikCategories.SelectedHeaderText = "Selected"
        Me.pikCategories.SelectedIDColumn = 3
        Me.pikCategories.SequenceSelectedItems = False
        Me.pikCategories.ShowInactive = False
        Me.pikCategories.Size = New System.Drawing.Size(634, 371)
        Me.pikCategories.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(634, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Categories"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCalculations
        '
        Me.pnlCalculations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCalculations.Controls.Add(Me.pikCalculations)
        Me.pnlCalculations.Controls.Add(Me.Label3)
        Me.pnlCalculations.Location = New System.Drawing.Point(5, 3)
        Me.pnlCalculations.Name = "pnlCalculations"
        Me.pnlCalculations.Size = New System.Drawing.Size(634, 394)
        Me.pnlCalculations.TabIndex = 6
        Me.pnlCalculations.Visible = False
        '
        'pikCalculations
        '
        Me.pikCalculations.AllowAddAll = True
        Me.pikCalculations.AllowRemoveAll = True
        Me.pikCalculations.AvailableColumnsVisible = 1
        Me.pikCalculations.AvailableIDColumn = -9999
        Me.pikCalculations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCalculations.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikCalculations.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikCalculations.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCalculations.FilterRemoveAll = "Selected <> 2"
        Me.pikCalculations.FilterSelected = "Selected = 1"
        Me.pikCalculations.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.NotSet
        Me.pikCalculations.Items = Nothing
        Me.pikCalculations.Location = New System.Drawing.Point(0, 23)
        Me.pikCalculations.LockSelection = False
        Me.pikCalculations.Name = "pikCalculations"
        Me.pikCalculations.NonNumericIDColumn = False
        Me.pikCalculations.PreSelectedHeaderText = Nothing
        Me.pikCalculations.PreSelectedItemsSelectable = False
        Me.pikCalculations.PreSelectedItemsUnselectableOnly = False
        Me.pikCalculations.RoomFeatures = False
        Me.pikCalculations.SelectedColumnsVisible = 1
        Me.pikCalculations.SelectedHeaderText = "Selected"
        Me.pikCalculations.SelectedIDColumn = -9999
        Me.pikCalculations.SequenceSelectedItems = False
        Me.pikCalculations.ShowInactive = False
        Me.pikCalculations.Size = New System.Drawing.Size(634, 371)
        Me.pikCalculations.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(634, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Calculations"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCurrencyConfigurationWizard
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(644, 432)
        Me.Controls.Add(Me.pnlCurrency)
        Me.Controls.Add(Me.pnlCalculations)
        Me.Controls.Add(Me.pnlCategories)
        Me.Controls.Add(Me.pnlBuildings)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmCurrencyConfigurationWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Currency Configuration Wizard"
        Me.pnlCurrency.ResumeLayout(False)
        Me.pnlCurrency.PerformLayout()
        Me.pnlBuildings.ResumeLayout(False)
        Me.pnlCategories.ResumeLayout(False)
        Me.pnlCalculations.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCurrency As System.Windows.Forms.Panel
    Friend WithEvents cboCurrency As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents pnlBuildings As System.Windows.Forms.Panel
    Friend WithEvents pikBuildings As TELLERA.Common.Controls.Picker
    Friend WithEvents pnlCategories As System.Windows.Forms.Panel
    Friend WithEvents pikCategories As TELLERA.Common.Controls.Picker
    Friend WithEvents pnlCalculations As System.Windows.Forms.Panel
    Friend WithEvents pikCalculations As TELLERA.Common.Controls.Picker
    Friend WithEvents lblBuildings As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
End Class
