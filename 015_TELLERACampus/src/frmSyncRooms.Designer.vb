<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyncRooms
    Inherits TELLERA.Campus.frmSyncBase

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
        Me.lblBuildingCode = New TELLERA.Common.Controls.Label
        Me.cboBuildingCode = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.SuspendLayout()

        Me.dgvItems.ColumnsVisible = 8
        '
        'lblBuildingCode
        '
        Me.lblBuildingCode.AutoEllipsis = True
        Me.lblBuildingCode.HighlightBorder = False
        Me.lblBuildingCode.Location = New System.Drawing.Point(209, 5)
        Me.lblBuildingCode.Name = "lblBuildingCode"
        Me.lblBuildingCode.Size = New System.Drawing.Size(108, 20)
        Me.lblBuildingCode.TabIndex = 7
        Me.lblBuildingCode.Text = "Building Code:"
        Me.lblBuildingCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuildingCode
        '
        Me.cboBuildingCode.DisplayMember = "Description"
        Me.cboBuildingCode.FormattingEnabled = True
        Me.cboBuildingCode.InitialValueIsNothing = False
        Me.cboBuildingCode.Location = New System.Drawing.Point(323, 6)
        Me.cboBuildingCode.Name = "cboBuildingCode"
        Me.cboBuildingCode.PreventDropDown = False
        Me.cboBuildingCode.SelectNothingFlag = False
        Me.cboBuildingCode.Size = New System.Drawing.Size(128, 21)
        Me.cboBuildingCode.TabIndex = 9
        Me.cboBuildingCode.ValueMember = "ID"
        '
        'frmSyncRooms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(661, 388)
        Me.Controls.Add(Me.cboBuildingCode)
        Me.Controls.Add(Me.lblBuildingCode)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmSyncRooms"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "TELLERA Campus Rooms"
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
        Me.Controls.SetChildIndex(Me.lblBuildingCode, 0)
        Me.Controls.SetChildIndex(Me.cboBuildingCode, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBuildingCode As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuildingCode As TELLERA.Common.Controls.ComboBox
End Class
