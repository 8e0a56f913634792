<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebTextBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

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

    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents chkObsolete As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboType As TELLERA.Common.Controls.ComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebTextBrowse))
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.cboType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkObsolete = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(340, 8)
        Me.btnNew.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(340, 33)
        Me.btnEdit.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(340, 58)
        Me.btnDelete.TabIndex = 4
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 2
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 32)
        Me.dgvBrowse.Size = New System.Drawing.Size(324, 320)
        Me.dgvBrowse.TabIndex = 1
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(340, 83)
        Me.btnPrint.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(340, 327)
        '
        'gbShow
        '
        Me.gbShow.Controls.Add(Me.chkObsolete)
        Me.gbShow.Location = New System.Drawing.Point(340, 144)
        Me.gbShow.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.gbShow.Controls.SetChildIndex(Me.chkActive, 0)
        Me.gbShow.Controls.SetChildIndex(Me.chkObsolete, 0)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboType
        '
        Me.cboType.DisplayMember = "Description"
        Me.cboType.InitialValueIsNothing = False
        Me.cboType.Location = New System.Drawing.Point(64, 4)
        Me.cboType.Name = "cboType"
        Me.cboType.PreventDropDown = False
        Me.cboType.SelectNothingFlag = False
        Me.cboType.Size = New System.Drawing.Size(160, 21)
        Me.cboType.TabIndex = 0
        Me.cboType.ValueMember = "ID"
        '
        'chkObsolete
        '
        Me.chkObsolete.AutoSize = True
        Me.chkObsolete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkObsolete.Location = New System.Drawing.Point(6, 30)
        Me.chkObsolete.Name = "chkObsolete"
        Me.chkObsolete.Size = New System.Drawing.Size(68, 17)
        Me.chkObsolete.TabIndex = 2
        Me.chkObsolete.Text = "Obsolete"
        Me.chkObsolete.UseVisualStyleBackColor = True
        '
        'frmWebTextBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(420, 357)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.Label1)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(428, 391)
        Me.Name = "frmWebTextBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Help Text"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.cboType, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.gbShow.ResumeLayout(False)
        Me.gbShow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
