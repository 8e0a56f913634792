<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupMemorize
    Inherits TELLERA.Common.BaseObjects.OKCancelForm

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
        Me.components = New System.ComponentModel.Container()
        Me.lblDescription = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.chkPublicRecord = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblOwner = New TELLERA.Common.Controls.Label()
        Me.cboOwner = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 103)
        Me.Label1.Size = New System.Drawing.Size(349, 2)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(205, 113)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(286, 113)
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(12, 15)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(80, 13)
        Me.lblDescription.TabIndex = 3
        Me.lblDescription.Text = "Description:"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(98, 12)
        Me.txtDescription.MaxLength = 100
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(263, 20)
        Me.txtDescription.TabIndex = 4
        '
        'chkPublicRecord
        '
        Me.chkPublicRecord.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPublicRecord.Location = New System.Drawing.Point(12, 38)
        Me.chkPublicRecord.Name = "chkPublicRecord"
        Me.chkPublicRecord.Size = New System.Drawing.Size(101, 24)
        Me.chkPublicRecord.TabIndex = 5
        Me.chkPublicRecord.Text = "Public:"
        '
        'lblOwner
        '
        Me.lblOwner.Location = New System.Drawing.Point(12, 71)
        Me.lblOwner.Name = "lblOwner"
        Me.lblOwner.Size = New System.Drawing.Size(80, 13)
        Me.lblOwner.TabIndex = 6
        Me.lblOwner.Text = "Owner:"
        Me.lblOwner.Visible = False
        '
        'cboOwner
        '
        Me.cboOwner.DisplayMember = "Description"
        Me.cboOwner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOwner.Location = New System.Drawing.Point(98, 68)
        Me.cboOwner.Name = "cboOwner"
        Me.cboOwner.Size = New System.Drawing.Size(263, 21)
        Me.cboOwner.TabIndex = 7
        Me.cboOwner.ValueMember = "ID"
        Me.cboOwner.Visible = False
        '
        'frmReportSetupMemorize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(373, 148)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.chkPublicRecord)
        Me.Controls.Add(Me.lblOwner)
        Me.Controls.Add(Me.cboOwner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(379, 174)
        Me.Name = "frmReportSetupMemorize"
        Me.Text = "Memorize Report Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDescription As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents chkPublicRecord As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblOwner As TELLERA.Common.Controls.Label
    Friend WithEvents cboOwner As TELLERA.Common.Controls.ComboBox
End Class
