<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamScheduleTemplateBrowse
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFinalExamScheduleTemplateBrowse))
        Me.ctxPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbShow.SuspendLayout
        Me.ctxPrint.SuspendLayout
        Me.SuspendLayout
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
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"),System.Windows.Forms.ImageListStreamer)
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
        Me.btnClose.TabIndex = 9
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(316, 154)
        Me.gbShow.TabIndex = 8
        '
        'ctxPrint
        '
        Me.ctxPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.ImportFormatToolStripMenuItem})
        Me.ctxPrint.Name = "ctxPrint"
        Me.ctxPrint.Size = New System.Drawing.Size(153, 70)
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'ImportFormatToolStripMenuItem
        '
        Me.ImportFormatToolStripMenuItem.Name = "ImportFormatToolStripMenuItem"
        Me.ImportFormatToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImportFormatToolStripMenuItem.Text = "Import Format"
        '
        'frmFinalExamScheduleTemplateBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.ClientSize = New System.Drawing.Size(396, 357)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.HideViewOptions = true
        Me.Name = "frmFinalExamScheduleTemplateBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.Text = "Final Exam Schedule Templates"
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.gbShow.ResumeLayout(false)
        Me.ctxPrint.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
