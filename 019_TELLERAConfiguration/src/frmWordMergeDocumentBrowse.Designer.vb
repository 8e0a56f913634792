Partial Class frmWordMergeDocumentBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormat As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWordMergeDocumentBrowse))
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuList = New System.Windows.Forms.MenuItem()
        Me.mnuFormat = New System.Windows.Forms.MenuItem()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(256, 337)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(272, 8)
            '
            'btnEdit
            '
            Me.btnEdit.Location = New System.Drawing.Point(272, 33)
            '
            'btnDelete
            '
            Me.btnDelete.Location = New System.Drawing.Point(272, 58)
            '
            'imgBrowse
            '
            Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.imgBrowse.Images.SetKeyName(0, "")
            '
            'btnPrint
            '
            Me.btnPrint.ImageList = Nothing
            Me.btnPrint.Location = New System.Drawing.Point(272, 83)
            '
            'btnClose
            '
            Me.btnClose.Location = New System.Drawing.Point(272, 322)
            '
            'gbShow
            '
            Me.gbShow.Location = New System.Drawing.Point(272, 120)
            '
            'ctxPrint
            '
            Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuFormat})
            '
            'mnuList
            '
            Me.mnuList.Index = 0
            Me.mnuList.Text = "List"
            '
            'mnuFormat
            '
            Me.mnuFormat.Index = 1
            Me.mnuFormat.Text = "Word Merge Format"
            '
            'frmWordMergeDocumentBrowse
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
            Me.ClientSize = New System.Drawing.Size(352, 350)
            Me.hlpHelpProvider.SetHelpKeyword(Me, "")
            Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
            Me.hlpHelpProvider.SetHelpString(Me, "")
            Me.MinimumSize = New System.Drawing.Size(360, 384)
            Me.Name = "frmWordMergeDocumentBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Word Merge Documents"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
