<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptimize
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
        Me.pikUnits = New TELLERA.Common.Controls.Picker()
        Me.btnRun = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.lblSelectUnits = New TELLERA.Common.Controls.Label()
        Me.SuspendLayout()
        '
        'pikUnits
        '
        Me.pikUnits.AllowAddAll = True
        Me.pikUnits.AllowRemoveAll = True
        Me.pikUnits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikUnits.AvailableColumnsVisible = TELLERA.Common.Constants.VisibleColumns.Both
        Me.pikUnits.AvailableIDColumn = -9999
        Me.pikUnits.FilterAddAll = "Selected <> 2"
        Me.pikUnits.FilterAvailable = "Selected = 0"
        Me.pikUnits.FilterPreselected = "Selected = 2"
        Me.pikUnits.FilterSelected = "Selected = 1"
        Me.pikUnits.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikUnits.Items = Nothing
        Me.pikUnits.Location = New System.Drawing.Point(3, 25)
        Me.pikUnits.LockSelection = False
        Me.pikUnits.Name = "pikUnits"
        Me.pikUnits.NonNumericIDColumn = False
        Me.pikUnits.PreSelectedHeaderText = "Optimized"
        Me.pikUnits.PreSelectedItemsSelectable = True
        Me.pikUnits.PreSelectedItemsUnselectableOnly = True
        Me.pikUnits.SelectedColumnsVisible = TELLERA.Common.Constants.VisibleColumns.Both
        Me.pikUnits.SelectedHeaderText = "Selected"
        Me.pikUnits.SelectedIDColumn = -9999
        Me.pikUnits.SequenceSelectedItems = False
        Me.pikUnits.ShowInactive = False
        Me.pikUnits.Size = New System.Drawing.Size(592, 314)
        Me.pikUnits.TabIndex = 0
        '
        'btnRun
        '
        Me.btnRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRun.AutoEllipsis = True
        Me.btnRun.Location = New System.Drawing.Point(520, 363)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(75, 23)
        Me.btnRun.TabIndex = 1
        Me.btnRun.Text = "&Run"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(3, 363)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 357)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(592, 2)
        Me.Label1.TabIndex = 4
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSelectUnits
        '
        Me.lblSelectUnits.AutoEllipsis = True
        Me.lblSelectUnits.AutoSize = True
        Me.lblSelectUnits.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSelectUnits.HighlightBorder = False
        Me.lblSelectUnits.Location = New System.Drawing.Point(12, 9)
        Me.lblSelectUnits.Name = "lblSelectUnits"
        Me.lblSelectUnits.Size = New System.Drawing.Size(64, 13)
        Me.lblSelectUnits.TabIndex = 5
        Me.lblSelectUnits.Text = "Select Units"
        Me.lblSelectUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmOptimize
        '
        Me.AcceptButton = Me.btnRun
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(598, 389)
        Me.Controls.Add(Me.lblSelectUnits)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.pikUnits)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmOptimize"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Run Scenario"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pikUnits As TELLERA.Common.Controls.Picker
    Friend WithEvents btnRun As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblSelectUnits As TELLERA.Common.Controls.Label
End Class
