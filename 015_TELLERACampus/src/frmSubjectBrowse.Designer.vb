<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubjectBrowse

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

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
     Me.components = New System.ComponentModel.Container
     Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubjectBrowse))
     Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
     Me.lblDomain = New TELLERA.Common.Controls.Label
     Me.gbShow.SuspendLayout()
     Me.SuspendLayout()
     '
     'btnNew
     '
     Me.btnNew.Location = New System.Drawing.Point(256, 33)
     Me.btnNew.TabIndex = 2
     '
     'btnEdit
     '
     Me.btnEdit.Location = New System.Drawing.Point(256, 58)
     Me.btnEdit.TabIndex = 3
     '
     'btnDelete
     '
     Me.btnDelete.Enabled = False
     Me.btnDelete.Location = New System.Drawing.Point(256, 83)
     Me.btnDelete.TabIndex = 4
     '
     'dgvBrowse
     '
     Me.dgvBrowse.ColumnsVisible = 8
     Me.dgvBrowse.Location = New System.Drawing.Point(8, 33)
     Me.dgvBrowse.Size = New System.Drawing.Size(240, 320)
     Me.dgvBrowse.TabIndex = 1
     '
     'imgBrowse
     '
     Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
     Me.imgBrowse.Images.SetKeyName(0, "")
     '
     'btnPrint
     '
     Me.btnPrint.Location = New System.Drawing.Point(256, 108)
     Me.btnPrint.TabIndex = 5
     '
     'btnClose
     '
     Me.btnClose.Location = New System.Drawing.Point(256, 330)
     Me.btnClose.TabIndex = 7
     '
     'gbShow
     '
     Me.gbShow.Location = New System.Drawing.Point(256, 145)
     Me.gbShow.TabIndex = 6
     '
     'cboDomain
     '
     Me.cboDomain.DisplayMember = "Description"
     Me.cboDomain.FormattingEnabled = True
     Me.cboDomain.InitialValueIsNothing = False
     Me.cboDomain.Location = New System.Drawing.Point(66, 6)
     Me.cboDomain.Name = "cboDomain"
     Me.cboDomain.PreventDropDown = False
     Me.cboDomain.SelectNothingFlag = False
     Me.cboDomain.Size = New System.Drawing.Size(182, 21)
     Me.cboDomain.TabIndex = 0
     Me.cboDomain.ValueMember = "ID"
     '
     'lblDomain
     '
     Me.lblDomain.AutoEllipsis = True
     Me.lblDomain.AutoSize = True
     Me.lblDomain.HighlightBorder = False
     Me.lblDomain.Location = New System.Drawing.Point(5, 9)
     Me.lblDomain.Name = "lblDomain"
     Me.lblDomain.Size = New System.Drawing.Size(46, 13)
     Me.lblDomain.TabIndex = 9
     Me.lblDomain.Text = "Domain:"
     Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
     '
     'frmSubjectBrowse
     '
     Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
     Me.ClientSize = New System.Drawing.Size(336, 357)
     Me.Controls.Add(Me.cboDomain)
     Me.Controls.Add(Me.lblDomain)
     Me.hlpHelpProvider.SetHelpKeyword(Me, "")
     Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
     Me.hlpHelpProvider.SetHelpString(Me, "")
     Me.Name = "frmSubjectBrowse"
     Me.hlpHelpProvider.SetShowHelp(Me, True)
     Me.Text = "TELLERA Campus Subjects"
     Me.Controls.SetChildIndex(Me.btnDelete, 0)
     Me.Controls.SetChildIndex(Me.btnEdit, 0)
     Me.Controls.SetChildIndex(Me.btnPrint, 0)
     Me.Controls.SetChildIndex(Me.gbShow, 0)
     Me.Controls.SetChildIndex(Me.btnClose, 0)
     Me.Controls.SetChildIndex(Me.btnNew, 0)
     Me.Controls.SetChildIndex(Me.lblDomain, 0)
     Me.Controls.SetChildIndex(Me.cboDomain, 0)
     Me.gbShow.ResumeLayout(False)
     Me.ResumeLayout(False)
     Me.PerformLayout()

  End Sub
  Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
  Friend WithEvents lblDomain As TELLERA.Common.Controls.Label

End Class
