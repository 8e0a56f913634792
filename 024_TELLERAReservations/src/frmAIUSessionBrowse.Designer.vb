<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAIUSessionBrowse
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

    Friend WithEvents btnLoad As TELLERA.Common.Controls.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAIUSessionBrowse))
        Me.btnLoad = New TELLERA.Common.Controls.Button
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(368, 58)
        Me.btnDelete.Name = "btnDelete"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 4
        Me.dgvBrowse.DateColumns.Add(2)
        Me.dgvBrowse.DateColumns.Add(3)
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(352, 344)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(368, 83)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(368, 33)
        Me.btnEdit.Name = "btnEdit"
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(368, 120)
        Me.gbShow.Name = "gbShow"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(368, 8)
        Me.btnNew.Name = "btnNew"
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(368, 329)
        Me.btnClose.Name = "btnClose"
        '
        'btnLoad
        '
        Me.btnLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoad.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnLoad.Location = New System.Drawing.Point(368, 83)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.TabIndex = 4
        Me.btnLoad.Text = "&Load"
        '
        'frmAIUSessionBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(448, 357)
        Me.Controls.Add(Me.btnLoad)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(456, 391)
        Me.Name = "frmAIUSessionBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Sessions"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnLoad, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
