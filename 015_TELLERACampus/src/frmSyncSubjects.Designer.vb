<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyncSubjects
    Inherits frmSyncBase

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
        Me.cboCampusCode = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCampusCode = New TELLERA.Common.Controls.Label
        Me.SuspendLayout()
        '
        'dgvItems
        '
        Me.dgvItems.ColumnsVisible = 9
        '
        'cboCampusCode
        '
        Me.cboCampusCode.DisplayMember = "Description"
        Me.cboCampusCode.FormattingEnabled = True
        Me.cboCampusCode.InitialValueIsNothing = False
        Me.cboCampusCode.Location = New System.Drawing.Point(295, 6)
        Me.cboCampusCode.Name = "cboCampusCode"
        Me.cboCampusCode.PreventDropDown = False
        Me.cboCampusCode.SelectNothingFlag = False
        Me.cboCampusCode.Size = New System.Drawing.Size(128, 21)
        Me.cboCampusCode.TabIndex = 9
        Me.cboCampusCode.ValueMember = "ID"
        '
        'lblCampusCode
        '
        Me.lblCampusCode.AutoEllipsis = True
        Me.lblCampusCode.HighlightBorder = False
        Me.lblCampusCode.Location = New System.Drawing.Point(208, 5)
        Me.lblCampusCode.Name = "lblCampusCode"
        Me.lblCampusCode.Size = New System.Drawing.Size(81, 20)
        Me.lblCampusCode.TabIndex = 10
        Me.lblCampusCode.Text = "Campus Code:"
        Me.lblCampusCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSyncSubjects
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(661, 388)
        Me.Controls.Add(Me.cboCampusCode)
        Me.Controls.Add(Me.lblCampusCode)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmSyncSubjects"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "TELLERA Campus Subjects"
        Me.Unassignable = True
        Me.Controls.SetChildIndex(Me.btnProcess, 0)
        Me.Controls.SetChildIndex(Me.btnAssign, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnCreate, 0)
        Me.Controls.SetChildIndex(Me.btnDoNotImport, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.cboStatus, 0)
        Me.Controls.SetChildIndex(Me.btnSelectAll, 0)
        Me.Controls.SetChildIndex(Me.btnUnselectAll, 0)
        Me.Controls.SetChildIndex(Me.btnUnsync, 0)
        Me.Controls.SetChildIndex(Me.btnGetSISID, 0)
        Me.Controls.SetChildIndex(Me.lblCampusCode, 0)
        Me.Controls.SetChildIndex(Me.cboCampusCode, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboCampusCode As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCampusCode As TELLERA.Common.Controls.Label
End Class
