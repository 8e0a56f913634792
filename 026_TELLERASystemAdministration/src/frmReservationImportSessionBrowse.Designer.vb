<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationImportSessionBrowse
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
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationImportSessionBrowse))
        Me.btnLoad = New TELLERA.Common.Controls.Button()
        Me.ctxPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbShow.SuspendLayout()
        Me.ctxPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(376, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(376, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(376, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(376, 83)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(376, 336)
        Me.btnClose.TabIndex = 7
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(376, 186)
        Me.gbShow.TabIndex = 6
        '
        'btnLoad
        '
        Me.btnLoad.AutoEllipsis = True
        Me.btnLoad.Location = New System.Drawing.Point(376, 113)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnLoad.TabIndex = 5
        Me.btnLoad.Text = "&Load"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'ctxPrint
        '
        Me.ctxPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.ImportFormatToolStripMenuItem})
        Me.ctxPrint.Name = "ctxPrint"
        Me.ctxPrint.Size = New System.Drawing.Size(152, 48)
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'ImportFormatToolStripMenuItem
        '
        Me.ImportFormatToolStripMenuItem.Name = "ImportFormatToolStripMenuItem"
        Me.ImportFormatToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ImportFormatToolStripMenuItem.Text = "Import Format"
        '
        'frmReservationImportSessionBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(456, 366)
        Me.Controls.Add(Me.btnLoad)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.HideViewOptions = True
        Me.MinimumSize = New System.Drawing.Size(464, 400)
        Me.Name = "frmReservationImportSessionBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Reservation Import Sessions"
        Me.Controls.SetChildIndex(Me.btnLoad, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ctxPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
