<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamSessionBrowse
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFinalExamSessionBrowse))
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnPublish = New TELLERA.Common.Controls.Button()
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 60)
        Me.dgvBrowse.Size = New System.Drawing.Size(300, 292)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(316, 8)
        Me.btnNew.TabIndex = 3
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(316, 33)
        Me.btnEdit.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(316, 58)
        Me.btnDelete.TabIndex = 5
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(316, 83)
        Me.btnPrint.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(316, 327)
        Me.btnClose.TabIndex = 10
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(316, 187)
        Me.gbShow.TabIndex = 9
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(5, 9)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(90, 18)
        Me.lblDomain.TabIndex = 7
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(101, 6)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(207, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(5, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Term:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(101, 33)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(207, 21)
        Me.cboTerm.TabIndex = 1
        Me.cboTerm.ValueMember = "ID"
        '
        'btnPublish
        '
        Me.btnPublish.AutoEllipsis = True
        Me.btnPublish.Location = New System.Drawing.Point(316, 112)
        Me.btnPublish.Name = "btnPublish"
        Me.btnPublish.Size = New System.Drawing.Size(75, 23)
        Me.btnPublish.TabIndex = 7
        Me.btnPublish.Text = "P&ublish"
        Me.btnPublish.UseVisualStyleBackColor = True
        '
        'btnView
        '
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(316, 137)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 8
        Me.btnView.Text = "&View"
        Me.btnView.UseVisualStyleBackColor = True
        '
        'frmFinalExamSessionBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(396, 357)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.btnPublish)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboTerm)
        Me.Controls.Add(Me.lblDomain)
        Me.Controls.Add(Me.cboDomain)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.HideViewOptions = True
        Me.Name = "frmFinalExamSessionBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Final Exam Sessions"
        Me.Controls.SetChildIndex(Me.cboDomain, 0)
        Me.Controls.SetChildIndex(Me.lblDomain, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.cboTerm, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.btnPublish, 0)
        Me.Controls.SetChildIndex(Me.btnView, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnPublish As TELLERA.Common.Controls.Button
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
End Class
