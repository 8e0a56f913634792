<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataExtractionBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnRun As TELLERA.Common.Controls.Button
    Friend WithEvents btnCopy As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDataExtractionBrowse))
        Me.btnRun = New TELLERA.Common.Controls.Button()
        Me.btnCopy = New TELLERA.Common.Controls.Button()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(336, 322)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 8
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(336, 83)
        Me.btnPrint.Name = "btnPrint"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(336, 33)
        Me.btnEdit.Name = "btnEdit"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(336, 58)
        Me.btnDelete.Name = "btnDelete"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 3
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(320, 337)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(336, 180)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.TabIndex = 7
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(336, 8)
        Me.btnNew.Name = "btnNew"
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnRun
        '
        Me.btnRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRun.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnRun.Location = New System.Drawing.Point(336, 136)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.TabIndex = 6
        Me.btnRun.Text = "&Run"
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCopy.Location = New System.Drawing.Point(336, 108)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.TabIndex = 5
        Me.btnCopy.Text = "&Copy"
        '
        'frmDataExtractionBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(416, 350)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnRun)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmDataExtractionBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Query Builder Filters"
        Me.Controls.SetChildIndex(Me.btnRun, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
