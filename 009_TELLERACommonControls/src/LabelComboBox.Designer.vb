Partial Class LabelComboBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Friend WithEvents lblDropDown As System.Windows.Forms.Label
    Protected Friend WithEvents lblText As System.Windows.Forms.Label
    Protected Friend WithEvents lblTextHidden As System.Windows.Forms.Label
    Protected Friend WithEvents lblEnd As System.Windows.Forms.Label
    Protected Friend WithEvents lblBackGround As System.Windows.Forms.Label
    Protected Friend WithEvents cboMenu As TELLERA.Common.Controls.ComboBox
    Protected Friend WithEvents lblLine1 As System.Windows.Forms.Label
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblLine2 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.lblLine2 = New System.Windows.Forms.Label()
        Me.lblLine1 = New System.Windows.Forms.Label()
        Me.lblTextHidden = New System.Windows.Forms.Label()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblDropDown = New System.Windows.Forms.Label()
        Me.lblText = New System.Windows.Forms.Label()
        Me.lblBackGround = New System.Windows.Forms.Label()
        Me.cboMenu = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.SuspendLayout()
        '
        'txtText
        '
        Me.txtText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtText.Location = New System.Drawing.Point(2, 4)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(133, 13)
        Me.txtText.TabIndex = 8
        Me.txtText.Visible = False
        '
        'lblLine2
        '
        Me.lblLine2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLine2.AutoEllipsis = True
        Me.lblLine2.BackColor = System.Drawing.SystemColors.Window
        Me.lblLine2.Location = New System.Drawing.Point(136, 1)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(1, 18)
        Me.lblLine2.TabIndex = 7
        Me.lblLine2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine1
        '
        Me.lblLine1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLine1.AutoEllipsis = True
        Me.lblLine1.BackColor = System.Drawing.SystemColors.Window
        Me.lblLine1.Location = New System.Drawing.Point(148, 1)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(1, 18)
        Me.lblLine1.TabIndex = 6
        Me.lblLine1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTextHidden
        '
        Me.lblTextHidden.AutoEllipsis = True
        Me.lblTextHidden.AutoSize = True
        Me.lblTextHidden.BackColor = System.Drawing.SystemColors.Window
        Me.lblTextHidden.Location = New System.Drawing.Point(1, 1)
        Me.lblTextHidden.Name = "lblTextHidden"
        Me.lblTextHidden.Size = New System.Drawing.Size(65, 13)
        Me.lblTextHidden.TabIndex = 5
        Me.lblTextHidden.Text = "Hidden Text"
        Me.lblTextHidden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTextHidden.Visible = False
        '
        'lblEnd
        '
        Me.lblEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEnd.AutoEllipsis = True
        Me.lblEnd.BackColor = System.Drawing.Color.Transparent
        Me.lblEnd.Location = New System.Drawing.Point(149, 0)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(1, 23)
        Me.lblEnd.TabIndex = 4
        Me.lblEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDropDown
        '
        Me.lblDropDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDropDown.Font = New System.Drawing.Font("Marlett", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDropDown.Location = New System.Drawing.Point(137, 2)
        Me.lblDropDown.Name = "lblDropDown"
        Me.lblDropDown.Size = New System.Drawing.Size(11, 16)
        Me.lblDropDown.TabIndex = 2
        Me.lblDropDown.Text = "6"
        Me.lblDropDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDropDown.AutoEllipsis = False
        '
        'lblText
        '
        Me.lblText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoEllipsis = True
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(1, 1)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(150, 18)
        Me.lblText.TabIndex = 1
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBackGround
        '
        Me.lblBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBackGround.AutoEllipsis = True
        Me.lblBackGround.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackGround.Location = New System.Drawing.Point(0, 0)
        Me.lblBackGround.Name = "lblBackGround"
        Me.lblBackGround.Size = New System.Drawing.Size(152, 20)
        Me.lblBackGround.TabIndex = 0
        Me.lblBackGround.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMenu
        '
        Me.cboMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMenu.DisplayMember = "Description"
        Me.cboMenu.InitialValueIsNothing = False
        Me.cboMenu.Location = New System.Drawing.Point(1, 1)
        Me.cboMenu.Name = "cboMenu"
        Me.cboMenu.PreventDropDown = False
        Me.cboMenu.SelectNothingFlag = False
        Me.cboMenu.Size = New System.Drawing.Size(144, 21)
        Me.cboMenu.TabIndex = 3
        Me.cboMenu.ValueMember = "ID"
        '
        'LabelComboBox
        '
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.lblLine2)
        Me.Controls.Add(Me.lblLine1)
        Me.Controls.Add(Me.lblTextHidden)
        Me.Controls.Add(Me.lblEnd)
        Me.Controls.Add(Me.lblDropDown)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblBackGround)
        Me.Controls.Add(Me.cboMenu)
        Me.Name = "LabelComboBox"
        Me.Size = New System.Drawing.Size(150, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
