Partial Class BuildingComboBox

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Friend WithEvents lblText As TELLERA.Common.Controls.Label
    Friend WithEvents pnlText As System.Windows.Forms.Panel
    Protected Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Protected Friend WithEvents tmrDroppedDown As System.Windows.Forms.Timer
    Protected Friend WithEvents lblTextHidden As TELLERA.Common.Controls.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblText = New TELLERA.Common.Controls.Label()
        Me.pnlText = New System.Windows.Forms.Panel()
        Me.lblTextHidden = New TELLERA.Common.Controls.Label()
        Me.tmrDroppedDown = New System.Windows.Forms.Timer(Me.components)
        Me.pnlText.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboBuilding
        '
        Me.cboBuilding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DropDownWidth = 121
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(0, 0)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = True
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(150, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblText
        '
        Me.lblText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoEllipsis = True
        Me.lblText.AutoSize = True
        Me.lblText.BackColor = System.Drawing.SystemColors.Window
        Me.lblText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.HighlightBorder = False
        Me.lblText.Location = New System.Drawing.Point(0, 0)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(29, 13)
        Me.lblText.TabIndex = 5
        Me.lblText.Text = "Text"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlText
        '
        Me.pnlText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlText.BackColor = System.Drawing.SystemColors.Window
        Me.pnlText.Controls.Add(Me.lblTextHidden)
        Me.pnlText.Controls.Add(Me.lblText)
        Me.pnlText.Location = New System.Drawing.Point(2, 2)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(128, 17)
        Me.pnlText.TabIndex = 6
        '
        'lblTextHidden
        '
        Me.lblTextHidden.AutoEllipsis = True
        Me.lblTextHidden.AutoSize = True
        Me.lblTextHidden.BackColor = System.Drawing.SystemColors.Window
        Me.lblTextHidden.HighlightBorder = False
        Me.lblTextHidden.Location = New System.Drawing.Point(33, 0)
        Me.lblTextHidden.Name = "lblTextHidden"
        Me.lblTextHidden.Size = New System.Drawing.Size(65, 13)
        Me.lblTextHidden.TabIndex = 6
        Me.lblTextHidden.Text = "Hidden Text"
        Me.lblTextHidden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTextHidden.Visible = False
        '
        'tmrDroppedDown
        '
        Me.tmrDroppedDown.Interval = 150
        '
        'BuildingComboBox
        '
        Me.Controls.Add(Me.pnlText)
        Me.Controls.Add(Me.cboBuilding)
        Me.Name = "BuildingComboBox"
        Me.Size = New System.Drawing.Size(150, 21)
        Me.pnlText.ResumeLayout(False)
        Me.pnlText.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
